' Synchronizes local records with a second database reached through DatabaseHelper, and with an
' FTP or SFTP server. SyncItem and ExecuteProcedure call a stored procedure to decide whether a
' record may sync. UpdateMenuCaption turns that answer into the shared IsDisabled flag, which
' gates the export, upload, publish, pending-check and sync methods. Those methods build lists of
' SQL statements from local queries and run each list in one batch call on the remote database;
' PublishPackage then uploads the package's files through UploadFolder. SyncItem must run first,
' because it sets DatabaseHelper.SyncMode and LineSeparator, which all later SQL building reads.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports FluentFTP
Imports WinSCP

''' <summary>
''' Every member is Shared, so the class holds process-wide state: the sync-enabled flag, the last
''' current id and a scratch SQL string reused across calls.
''' </summary>
Public NotInheritable Class RemoteSync
    ''' <summary>
    ''' Scratch buffer for SQL text, overwritten by LoadRecords, LoadAuxRecords and ConfirmSync; its
    ''' value only means something during the call that just assigned it.
    ''' </summary>
    Private Shared sqlText As String
    ''' <summary>
    ''' Starts True, so every gated method refuses to run until UpdateMenuCaption has confirmed sync
    ''' through SyncItem. It is set back to True when that check returns False or the code test
    ''' matches; an exception during the check leaves the previous value in place.
    ''' </summary>
    Public Shared IsDisabled As Boolean = True
    ''' <summary>
    ''' Written only by RefreshCurrent, from the same scalar query that SyncItem falls back to when
    ''' it is called with id 0.
    ''' </summary>
    Public Shared CurrentId As Integer = 0

    ''' <summary>
    ''' Returns the hierarchy table with two added columns: a full path name and a depth level. For
    ''' a row with a positive parent, it climbs through the parents using Rows.Find on the primary
    ''' key, prepending each parent's name and a separator and counting levels. Rows without a
    ''' parent keep their own name at level 1. Any exception returns Nothing, so callers that index
    ''' the result must expect that.
    ''' </summary>
    Public Shared Function LoadSortedTree(sortOrder As String, filter As String) As DataTable
        Try
            ' Remembers the id of the node the climb has just left; it starts at -1 so the first
            ' step never matches it.
            Dim previousId As Integer
            Dim sql As String = CallerVerifier.GetString2(-1143791179) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143203453), "ΟΛΑ") & CallerVerifier.GetString2(-1143791252)
            Dim tree As DataTable = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1143203666))
            ' The primary key on the id column is what makes Rows.Find work below; PublishPackage
            ' and AppendTreeStatements set it again on the returned table before their own
            ' lookups.
            tree.PrimaryKey = {tree.Columns(CallerVerifier.GetString2(-1144428399))}
            Dim level As Integer = 0
            Dim stopLoop As Boolean = False
            Dim parentRow As DataRow

            ' These two added columns receive the full name and the level; the loop below writes
            ' both for every row, root or not.
            DataAccess.AddStringColumnWithDefault(tree, CallerVerifier.GetString2(-1143200963), False, -1)
            DataAccess.AddIntColumn(tree, CallerVerifier.GetString2(-1143201004), -1, False, 0, False)
            For Each row As DataRow In tree.Rows
                stopLoop = False
                ' A parent value of zero or less marks a root row, which skips the climb entirely.
                If row.Item(CallerVerifier.GetString2(-1143203453)) > 0 Then
                    level = 1
                    Dim fullName As String = row.Item(CallerVerifier.GetString2(-1144249907))
                    Dim myID As Integer = row.Item(CallerVerifier.GetString2(-1144428399))
                    Dim parentId As Integer = row.Item(CallerVerifier.GetString2(-1143203453))
                    previousId = -1
                    ' Example: A (id 1, parent 0), B (id 2, parent 1), C (id 3, parent 2). For C,
                    ' level starts at 1 with parentId 2. B passes the checks, so level becomes 2,
                    ' the name becomes B, separator, C, and parentId becomes 1. A passes, so level
                    ' becomes 3 and the name A, separator, B, separator, C, with parentId 0. If no
                    ' row has id 0, Find returns Nothing and the climb ends.
                    Do
                        ' When the parent id is not in the table, parentRow is Nothing, and the
                        ' Loop Until below ends the climb with the level and name built so far.
                        parentRow = tree.Rows.Find(parentId)
                        If parentRow Is Nothing = False Then
                            ' The two checks stop the climb on cycles: reaching the starting row
                            ' again, or finding a parent whose own parent is the node just left.
                            ' Example: ids 5 and 6 name each other as parents, and row 7 sits
                            ' under 5. From 7, node 5 is taken (previousId becomes 5, parentId 6).
                            ' At node 6, its parent 5 equals previousId, so the climb stops with
                            ' level 2.
                            If parentRow.Item(CallerVerifier.GetString2(-1144428399)) <> myID And previousId <> parentRow.Item(CallerVerifier.GetString2(-1143203453)) Then
                                level = level + 1
                                fullName = parentRow.Item(CallerVerifier.GetString2(-1144249907)) & CallerVerifier.GetString2(-1143791301) & fullName
                                previousId = parentId
                                parentId = parentRow.Item(CallerVerifier.GetString2(-1143203453))
                            Else
                                stopLoop = True
                            End If
                        End If
                    Loop Until parentRow Is Nothing Or stopLoop
                    ' BeginEdit and EndEdit wrap the two writes so the row is edited once, for
                    ' both columns together.
                    row.BeginEdit()
                    row.Item(CallerVerifier.GetString2(-1143200963)) = fullName
                    row.Item(CallerVerifier.GetString2(-1143201004)) = level
                    row.EndEdit()

                Else
                    row.BeginEdit()
                    row.Item(CallerVerifier.GetString2(-1143200963)) = row.Item(CallerVerifier.GetString2(-1144249907))
                    row.Item(CallerVerifier.GetString2(-1143201004)) = 1
                    row.EndEdit()

                End If

            Next
            ' Sorting is applied only to DefaultView; the Rows collection keeps query order, so
            ' only callers that read through the view see it. An empty sortOrder leaves the view
            ' unsorted, and a Nothing sortOrder throws here, so the catch returns Nothing.
            If sortOrder.Length > 0 Then
                Dim view As DataView = tree.DefaultView
                view.Sort = sortOrder
            End If
            Return tree
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Asks whether a record may sync and loads the shared sync settings for it. An itemId of 0
    ''' means the id comes from the default scalar query; if that is 0 too, the call fails with
    ''' Err_003. showErrors only controls whether alerts appear, never the returned value.
    ''' </summary>
    Public Shared Function SyncItem(itemId As Integer, showErrors As Boolean) As Boolean
        Try
            Dim row As DataRow
            Dim id As Integer
            If itemId = 0 Then
                id = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143791311))
            Else
                id = itemId
            End If

            If id = 0 Then
                If showErrors Then GridHelper.ShowTimedAlert(TranslationModule.Translate("Err_003"), 10000)
                Return False
            End If

            Dim table As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143790963) & CStr(id) & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144188716))
            ' A Nothing table fails with Err_004 plus the id. An empty table passes this test, but
            ' Rows(0) then throws, and the catch reports it as a general failure.
            If table Is Nothing Then
                If showErrors Then GridHelper.ShowTimedAlert(TranslationModule.Translate("Err_004") & CallerVerifier.GetString2(-1144118488) & id.ToString, 10000)
                Return False
            End If

            row = table.Rows(0)
            ' Both shared values are written before the mode test, so even a mode-2 record leaves
            ' its separator in DatabaseHelper.LineSeparator for LoadRecords, LoadAuxRecords,
            ' CheckPending and every statement builder.
            DatabaseHelper.SyncMode = row.Item(CallerVerifier.GetString2(-1144141484))
            DatabaseHelper.LineSeparator = row.Item(CallerVerifier.GetString2(-1144141477))
            ' Mode 2 returns True without consulting the stored procedure; every other mode
            ' depends on ExecuteProcedure, called with two columns of the same row.
            If DatabaseHelper.SyncMode = 2 Then Return True
            Return ExecuteProcedure(row.Item(CallerVerifier.GetString2(-1144141519)), row.Item(CallerVerifier.GetString2(-1144141552)), showErrors)

        Catch ex As Exception
            If showErrors Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142997718) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the stored procedure pLafCNG and returns its output bit. It needs an active connection
    ''' (Err_006 otherwise) and a non-empty serial from LicenseManager. An empty serial returns
    ''' False with no alert, whatever showErrors says.
    ''' </summary>
    Public Shared Function ExecuteProcedure(itemCode As String, itemName As String, showErrors As Boolean) As Boolean
        Try
            Dim serial As String = String.Empty
            Dim connected As Boolean = False
            If DataAccess.TestActiveConnection(False) = True Then
                connected = True
            Else
                If showErrors Then GridHelper.ShowTimedAlert(TranslationModule.Translate("Err_006"), 10000)
                Return False
            End If

            If connected Then
                serial = LicenseManager.ReadLicenseSerial()
                If serial.Length = 0 Then Return False
            End If
            Dim message As String = String.Empty

            ' The shared command connection is reopened before the command is bound to it, so the
            ' procedure runs on DataAccess.CommandConnection.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            Dim command As SqlCommand
            command = New SqlCommand("pLafCNG", DataAccess.CommandConnection)
            command.CommandType = CommandType.StoredProcedure
            ' Three inputs (serial, code, name) and two outputs: a message declared with size -1,
            ' which SqlClient maps to varchar(max), and a bit flag. ConfirmDelete builds the same
            ' parameter set for pLafCNM.
            command.Parameters.Add("@TLafCFY", SqlDbType.VarChar, 7)
            command.Parameters("@TLafCFY").Value = serial
            command.Parameters.Add("@LafCN", SqlDbType.VarChar, 50)
            command.Parameters("@LafCN").Value = itemCode
            command.Parameters.Add("@LafCnm", SqlDbType.VarChar, 50)
            command.Parameters("@LafCnm").Value = itemName
            command.Parameters.Add("@nLafCN", SqlDbType.VarChar, -1)
            command.Parameters("@nLafCN").Direction = ParameterDirection.Output
            command.Parameters.Add("@cnfybl", SqlDbType.Bit)
            command.Parameters("@cnfybl").Direction = ParameterDirection.Output

            command.ExecuteNonQuery()
            ' The message output can come back as DBNull when the procedure leaves it unset; it is
            ' read only when it is not null, so otherwise message stays empty.
            If command.Parameters("@nLafCN").Value Is System.DBNull.Value = False Then message = command.Parameters("@nLafCN").Value
            ' A DBNull flag cannot convert to Boolean and would throw; that case lands in the
            ' catch, which shows the exception text when showErrors is set.
            Dim succeeded As Boolean = command.Parameters("@cnfybl").Value

            If succeeded Then
                Return True
            End If
            ' The procedure's message is shown only when it is non-empty and showErrors is set; a
            ' failure with an empty message returns False silently.
            If message.Length > 0 And showErrors Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143790629) & message, 10000)
            Return False
        Catch ex As Exception
            If showErrors Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143790629) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks the user to confirm, then runs pLafCNM with the same parameters as ExecuteProcedure and
    ''' reports the outcome. Without an active connection, nothing happens and nothing is shown.
    ''' </summary>
    Public Shared Sub ConfirmDelete(itemCode As String, itemName As String)
        Try
            ' The dialog defaults to its second button, and any answer other than Yes, including
            ' Cancel, returns with no action.
            If (XtraMessageBox.Show(String.Format(TranslationModule.Translate("Msg_974"), "", itemCode, itemName), TranslationModule.Translate("Msg_975"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) = False Then Return
            Dim command As SqlCommand
            Dim serial As String = LicenseManager.ReadLicenseSerial()
            ' An empty serial also ends silently, even though the user has already confirmed.
            If serial.Length = 0 Then Return
            If DataAccess.TestActiveConnection(False) Then
                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                Dim message As String = String.Empty
                command = New SqlCommand("pLafCNM", DataAccess.CommandConnection)
                command.CommandType = CommandType.StoredProcedure
                command.Parameters.Add("@TLafCFY", SqlDbType.VarChar, 7)
                command.Parameters("@TLafCFY").Value = serial
                command.Parameters.Add("@LafCN", SqlDbType.VarChar, 50)
                command.Parameters("@LafCN").Value = itemCode
                command.Parameters.Add("@LafCnm", SqlDbType.VarChar, 50)
                command.Parameters("@LafCnm").Value = itemName
                command.Parameters.Add("@nLafCN", SqlDbType.VarChar, -1)
                command.Parameters("@nLafCN").Direction = ParameterDirection.Output
                command.Parameters.Add("@cnfybl", SqlDbType.Bit)
                command.Parameters("@cnfybl").Direction = ParameterDirection.Output

                command.ExecuteNonQuery()
                If command.Parameters("@nLafCN").Value Is System.DBNull.Value = False Then message = command.Parameters("@nLafCN").Value
                Dim succeeded As Boolean = command.Parameters("@cnfybl").Value

                ' Success uses a modal message box; failure shows a timed alert carrying the
                ' procedure's message, which may be empty.
                If succeeded Then
                    XtraMessageBox.Show(TranslationModule.Translate("Msg_889"), TranslationModule.Translate("Msg_721"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143790566) & message, 10000)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143790566) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets IsDisabled for a record and refreshes the status bar item's caption and super tip.
    ''' Nothing happens when MainMenuHelper.LastMessage sorts below "0111000"; this is a string
    ''' comparison, ordered character by character rather than by numeric value.
    ''' </summary>
    Public Shared Sub UpdateMenuCaption(recordId As Integer)
        Try
            If MainMenuHelper.LastMessage < "0111000" Then Return
            Try
                ' When FormLauncher.CodeChars(2) converts to the same literal passed to
                ' BuildQualifiedPath elsewhere, sync is disabled without calling SyncItem.
                ' Otherwise SyncItem's answer, with alerts suppressed, decides.
                If CStr(FormLauncher.CodeChars(2)) = "ΟΛΑ" Then
                    IsDisabled = True
                ElseIf SyncItem(recordId, False) Then
                    IsDisabled = False
                Else
                    IsDisabled = True
                End If
            Catch

            End Try
            Dim tooltipText As String = String.Empty
            If IsDisabled Then
                ' Both captions format the same lookup keyed "TL_" plus the record id. Only the
                ' enabled case fills the tooltip body, from the "TLA_" and "TLC_" lookups joined
                ' by a slash; the disabled body stays empty.
                AppHost.AppHost.AppHost().StatusBarItem.Caption = String.Format(TranslationModule.Translate("Msg_976"), DataAccess2.ExecuteScalarString("TL_" & recordId.ToString))
            Else
                AppHost.AppHost.AppHost().StatusBarItem.Caption = String.Format(TranslationModule.Translate("Msg_977"), DataAccess2.ExecuteScalarString("TL_" & recordId.ToString))
                tooltipText = DataAccess2.ExecuteScalarString("TLA_" & recordId.ToString) & "/" & DataAccess2.ExecuteScalarString("TLC_" & recordId.ToString)
            End If

            ' The tooltip title inserts a fixed text when disabled, or the Msg_980 translation
            ' when enabled.
            AppHost.AppHost.AppHost().StatusBarItem.SuperTip = GridHelper.BuildSuperToolTip(String.Format(TranslationModule.Translate("Msg_978"), IIf(IsDisabled, CallerVerifier.GetString2(-1144218162), TranslationModule.Translate("Msg_980"))), tooltipText, String.Empty, False)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Err LafCal_ " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the current id from the default scalar query and re-evaluates sync for it. Errors
    ''' are swallowed, so a failed query leaves CurrentId unchanged and skips the caption update. An
    ''' id of 0 makes SyncItem run the same query again and, if it is still 0, disables sync.
    ''' </summary>
    Public Shared Sub RefreshCurrent()
        Try
            CurrentId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143791311))
            UpdateMenuCaption(CurrentId)
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Builds SQL from six fragments joined by DatabaseHelper.LineSeparator, so SyncItem must have
    ''' set the separator first; an unset separator concatenates as an empty string, leaving the
    ''' fragments joined directly. The filter goes to DatabaseHelper.FillTable unchanged, and any
    ''' exception yields Nothing.
    ''' </summary>
    Public Shared Function LoadRecords(filter As String) As DataTable
        Try
            sqlText = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143114227) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113747) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789881) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789918) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143790007)

            LoadRecords = DatabaseHelper.FillTable(sqlText, CallerVerifier.GetString2(-1143113638), filter)

        Catch

            LoadRecords = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Follows the same pattern as LoadRecords: ten fragments beginning with the same first
    ''' fragment, a different table name, and the same Nothing-on-error contract.
    ''' </summary>
    Public Shared Function LoadAuxRecords(filter As String) As DataTable
        Try

            sqlText = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143790068) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789587) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789617) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113827) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113862) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113915) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113976) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113968) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789649)

            LoadAuxRecords = DatabaseHelper.FillTable(sqlText, CallerVerifier.GetString2(-1144117972), filter)

        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a batch of statements for the given ids and runs it on the remote database; the
    ''' acccapnum setting chooses the batch. Returns False without a batch when sync is disabled,
    ''' the list is empty, the setting parses to 1 or less, or BuildRecordText gives no database
    ''' name.
    ''' </summary>
    Public Shared Function ExportItems(itemIds As List(Of Integer)) As Boolean
        Try
            If IsDisabled Then Return False

            If itemIds.Count = 0 Then Return False

            ' The registry value is read as text and parsed, so a missing or unreadable value
            ' falls back to ParseIntOrDefault's result; the test below then rejects anything up to
            ' 1.
            Dim mode As Integer = AppHelper.ParseIntOrDefault(CStr(DataAccess.SettingsKey.GetValue("acccapnum", 0)))
            If mode <= 1 Then Return False

            Dim databaseName As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If databaseName.Length = 0 Then Return False

            Dim statements As New List(Of String)
            Dim code As String = String.Empty
            ' Mode 2 emits one statement per id. Mode 3 emits eleven per id, built from the same
            ' eleven fragments PublishPackage adds in front of its sections when the package
            ' already exists remotely. Example: ids {4, 9} in mode 3 give 22 statements in one
            ' batch call. Modes above 3 build nothing and reach the "No Delele" alert.
            If mode = 2 Then
                ' The code string only labels the success and failure alerts; it is never sent to
                ' the database.
                code = "3778955"

                For i As Integer = 0 To itemIds.Count - 1
                    statements.Add(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789720) & CStr(itemIds(i)))
                Next
            ElseIf mode = 3 Then
                code = "3778956"
                For j As Integer = 0 To itemIds.Count - 1
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789773) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789808) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789375) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789390) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789459) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789479) & CStr(itemIds(j)))
                    ' This fragment embeds the id twice, around a second fragment, unlike the
                    ' other ten.
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789516) & CStr(itemIds(j)) & CallerVerifier.GetString2(-1143789087) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789111) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789152) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789155) & CStr(itemIds(j)))
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789239) & CStr(itemIds(j)))
                Next
            End If
            If statements.Count > 0 Then
                ' The whole list goes to RunBatchInTransaction in one call, with the main form and
                ' a timeout of 30; its Boolean alone decides the alert and the return value.
                If DatabaseHelper.RunBatchInTransaction(AppHost.AppHost.AppHost(), statements, 30, Nothing, 0, False, databaseName) Then
                    GridHelper.ShowStatusAlert("Data Del Lafc " & code, 5000)
                    Return True
                Else
                    GridHelper.ShowTimedAlert("Err DeL Lafc_ " & code, 10000)
                    Return False
                End If
            Else
                GridHelper.ShowTimedAlert("Err - No Delele", 10000)
                Return False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Err DeL Lafc " & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends one statement per local row to the remote database. A parentId greater than 0 selects
    ''' rows by parent; any other parentId falls back to itemId. Both ids being 0 returns False.
    ''' </summary>
    Public Shared Function UploadRows(parentId As Integer, itemId As Integer, checkExists As Boolean) As Boolean
        Try
            If IsDisabled Then Return False

            If parentId = 0 And itemId = 0 Then Return False
            Dim sql As String
            Dim table As DataTable
            Dim statements As List(Of String)
            Dim databaseName As String

            If parentId > 0 Then
                ' With checkExists, a count query runs first, and a zero count returns False
                ' silently, before any row is read.
                If checkExists Then
                    sql = CallerVerifier.GetString2(-1143788912) & parentId.ToString & CallerVerifier.GetString2(-1144100262)
                    Dim count As Integer = DataAccess2.ExecuteScalarInt(sql)
                    If count = 0 Then Return False
                End If

                ' The source is a qualified object under DataAccess.AppDataFolderName; both
                ' branches share the source and the table name and differ only in their filter
                ' fragments.
                sql = CallerVerifier.GetString2(-1143788580) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1145007570), "ΟΛΑ") & CallerVerifier.GetString2(-1143788657) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143788787) & parentId.ToString & CallerVerifier.GetString2(-1144100262)
                table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            Else
                If checkExists Then
                    sql = CallerVerifier.GetString2(-1143788294) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                    Dim count As Integer = DataAccess2.ExecuteScalarInt(sql)
                    If count = 0 Then Return False
                End If

                sql = CallerVerifier.GetString2(-1143788580) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1145007570), "ΟΛΑ") & CallerVerifier.GetString2(-1143788459) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143788079) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            End If
            ' A failed load returns False silently; an empty table continues and ends at the alert
            ' after the statement block.
            If table Is Nothing Then Return False

            databaseName = DatabaseHelper.BuildRecordText(0, String.Empty)
            If databaseName.Length = 0 Then Return False

            statements = New List(Of String)
            ' Each statement pairs one column, passed through AppHelper.NormalizeDecimalPoint
            ' because it is embedded in SQL text, with a key column. Example: three rows give
            ' three statements, and the alerts report 3.
            For Each row In table.Rows
                statements.Add(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143109541) & AppHelper.NormalizeDecimalPoint(row(CallerVerifier.GetString2(-1143788151))) & CallerVerifier.GetString2(-1143788135) & row(CallerVerifier.GetString2(-1144101327)))
            Next

            If statements.Count > 0 Then
                If DatabaseHelper.RunBatchInTransaction(AppHost.AppHost.AppHost(), statements, 30, Nothing, 0, False, databaseName) Then
                    GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143788186) & table.Rows.Count.ToString & CallerVerifier.GetString2(-1144941363), 5000)
                    Return True
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788235) & table.Rows.Count.ToString & CallerVerifier.GetString2(-1144941363), 10000)
                    Return False
                End If
            End If
            ' Reached only when the query returned no rows, because then the statement list stays
            ' empty.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787814), 10000)
            Return False

        Catch ex As Exception
            ' This path has no Return, so the function yields False, the Boolean default.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519290) & ex.Message.ToString, 10000)
        End Try
    End Function

    ''' <summary>
    ''' Works like UploadRows selecting by item, but the source object name gets a suffix chosen by
    ''' kind: 0 picks one suffix, every other value the other. There is no existence check, and
    ''' itemId 0 returns False.
    ''' </summary>
    Public Shared Function UploadByType(itemId As Integer, kind As Byte) As Boolean
        Try
            If IsDisabled Then Return False

            If itemId = 0 Then Return False
            Dim table As DataTable
            Dim statements As List(Of String)
            Dim typeSuffix As String
            If kind = 0 Then
                typeSuffix = CallerVerifier.GetString2(-1144123356)
            Else
                typeSuffix = CallerVerifier.GetString2(-1144279391)
            End If
            Dim databaseName As String
            Dim sql As String = CallerVerifier.GetString2(-1143788580) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143286069) & typeSuffix, "ΟΛΑ") & CallerVerifier.GetString2(-1143787915) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143787978) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            If table Is Nothing Then Return False

            databaseName = DatabaseHelper.BuildRecordText(0, String.Empty)
            If databaseName.Length = 0 Then Return False

            statements = New List(Of String)
            For Each row In table.Rows
                ' Same statement shape as UploadRows, but the numeric value comes from a different
                ' column.
                statements.Add(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143109541) & AppHelper.NormalizeDecimalPoint(row(CallerVerifier.GetString2(-1143027160))) & CallerVerifier.GetString2(-1143788135) & row(CallerVerifier.GetString2(-1144101327)))
            Next

            If statements.Count > 0 Then
                If DatabaseHelper.RunBatchInTransaction(AppHost.AppHost.AppHost(), statements, 30, Nothing, 0, False, databaseName) Then
                    GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143788186) & table.Rows.Count.ToString & CallerVerifier.GetString2(-1144941363), 5000)
                    Return True
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788235) & table.Rows.Count.ToString & CallerVerifier.GetString2(-1144941363), 10000)
                    Return False
                End If
            End If
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787814), 10000)
            Return False

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519290) & ex.Message.ToString, 10000)
        End Try
    End Function

    ''' <summary>
    ''' Publishes one package to the remote database as a single batch, then uploads its files.
    ''' Before building anything it requires sync to be enabled, a remote database name and two
    ''' local prerequisites. A missing prerequisite opens the matching editor form non-modally and
    ''' returns False, so the user can fill the gap. Any section that fails to build aborts the
    ''' whole publish before anything runs remotely.
    ''' </summary>
    Public Shared Function PublishPackage(packageId As Integer, packageName As String) As Boolean
        Try
            If IsDisabled Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
                Return False
            End If
            Dim sql As String
            Dim insertPrefix As String
            Dim table As DataTable
            Dim statements As List(Of String)
            Dim existing As Integer
            Dim childIds As List(Of Integer)
            Dim tree As DataTable
            Dim node As DataRow
            Dim i As Integer
            Dim j As Integer
            Dim databaseName As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If databaseName.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                Return False
            End If

            ' First prerequisite: a zero count opens RecordEditForm11 for this package, owned by
            ' the main form.
            sql = CallerVerifier.GetString2(-1143787660) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(sql)
            If count = 0 Then
                Dim editForm As New RecordEditForm11(CallerVerifier.GetString2(-1144101327), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143787750) & CStr(packageId)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, packageId)
                AppHost.AppHost.AppHost().AddOwnedForm(editForm)
                editForm.Show()
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787326), 10000)
                Return False
            End If

            ' Second prerequisite: a zero count opens RecordGridForm53 instead.
            sql = CallerVerifier.GetString2(-1143787485) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            count = DataAccess2.ExecuteScalarInt(sql)
            If count = 0 Then
                Dim gridForm As New RecordGridForm53(CallerVerifier.GetString2(-1144101327), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143787750) & CStr(packageId)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, packageId)
                AppHost.AppHost.AppHost().AddOwnedForm(gridForm)
                gridForm.Show()
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787023), 10000)
                Return False
            End If

            ' An empty packageName is looked up locally; the name is used only in alerts, in
            ' AppendTreeStatements messages and by UploadFolder.
            If packageName = String.Empty Then packageName = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143787214) & CStr(packageId))
            statements = New List(Of String)
            sql = CallerVerifier.GetString2(-1143786783) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143786816) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            ' existing counts the package on the remote database. When it is positive, every
            ' section below starts with a clearing statement from the fragment set ExportItems
            ' uses in mode 3, so each section is cleared before it is refilled in the same batch.
            ' At 0, only inserts are sent.
            existing = DatabaseHelper.ExecuteScalarInt(sql, databaseName, 30)
            ' When this setting equals 1, a notice is sent and a local statement for the package
            ' runs at once, outside the remote batch, so it takes effect even if the publish later
            ' fails.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124051), False) = 1 Then
                ExportHelper.SendNotice(packageId)
                DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1143786844) & packageId.ToString & CallerVerifier.GetString2(-1144100262), String.Empty, 0, 30)
            End If

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789773) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143786907) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786718) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102064)
            ' Each section follows one order: an optional clearing statement, a local query
            ' filtered by package, then generated inserts appended to the same list, so the batch
            ' runs sections in this order.
            If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, True) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143101939), 10000)
                Return False
            End If

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789808) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143786697) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            Dim statement As String
            ' nextNumber from DatabaseHelper.GetNextNumber goes to BuildPaddedStatements together
            ' with two column names; how rows are numbered is decided there.
            Dim nextNumber As Integer = DatabaseHelper.GetNextNumber()
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101193)
            If Not DatabaseHelper.BuildPaddedStatements(table, insertPrefix, statements, Nothing, 0, False, nextNumber, CallerVerifier.GetString2(-1143206711), CallerVerifier.GetString2(-1144249874)) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143101364), 10000)
                Return False
            End If

            childIds = New List(Of Integer)
            ' childIds comes from a stored list rather than from a query on this package. The same
            ' ids are written for the package in two later sections and for every tree node in
            ' AppendTreeStatements.
            childIds = DataAccess.ReadIntList(CallerVerifier.GetString2(-1143090817))
            ' Tree statements are appended between the second and third sections; they carry their
            ' own clearing statements whatever existing is. A False result has already shown its
            ' alert.
            If Not AppendTreeStatements(statements, packageId, childIds, packageName) Then Return False

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789375) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143786436) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101090)
            Dim parentId As Integer
            ' With the setting at 0, the rows are inserted as queried. Otherwise each row's whole
            ' ancestor chain is inserted, so the remote side also receives parents the local query
            ' did not select.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143125339), False) = 0 Then
                If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, False) Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143101155), 10000)
                    Return False
                End If
            Else
                Try
                    tree = LoadSortedTree(String.Empty, String.Empty)
                    tree.PrimaryKey = {tree.Columns(CallerVerifier.GetString2(-1144428399))}
                    ' Example: rows for nodes 3 and 4, with chains 3→2→1 and 4→2→1, emit inserts
                    ' for 3, 2, 1, then 4; Contains drops the repeated 2 and 1. A row missing from
                    ' the tree leaves node as Nothing, the next access throws, and the inner catch
                    ' aborts with its alert.
                    For Each row As DataRow In table.Rows
                        node = tree.Rows.Find(row.Item(CallerVerifier.GetString2(-1144428399)))
                        Do
                            parentId = node.Item(CallerVerifier.GetString2(-1143203453))
                            statement = insertPrefix & packageId.ToString & CallerVerifier.GetString2(-1144066343) & node.Item(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144100262)
                            If Not statements.Contains(statement) Then statements.Add(statement)
                            node = tree.Rows.Find(parentId)
                        Loop While node IsNot Nothing
                    Next
                Catch
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143100793), 10000)
                    Return False
                End Try
            End If

            ' Each later section uses the next fragment of the same clearing set, in the same
            ' order ExportItems emits them.
            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789390) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143786083) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100536)
            If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, False) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143100589), 10000)
                Return False
            End If

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789459) & packageId.ToString)
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100164)
            ' Two sections insert the stored childIds for the package and differ only in the
            ' closing fragment; an empty childIds list leaves only the clearing statements, if
            ' any.
            For i = 0 To childIds.Count - 1
                statements.Add(insertPrefix & packageId.ToString & CallerVerifier.GetString2(-1144066343) & CStr(childIds(i)) & CallerVerifier.GetString2(-1144100262))
            Next

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789479) & packageId.ToString)
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100320)
            For j = 0 To childIds.Count - 1
                statements.Add(insertPrefix & packageId.ToString & CallerVerifier.GetString2(-1144066343) & CStr(childIds(j)) & CallerVerifier.GetString2(-1144150650))
            Next

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789516) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143785789) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100081)
            If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, False) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143100149), 10000)
                Return False
            End If

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789111) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143785902) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099893)
            If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, True) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143099426), 10000)
                Return False
            End If

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789152) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143785589) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099214)
            If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, False) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143099337), 10000)
                Return False
            End If

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789155) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143785274) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098651)
            If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, False) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143098763), 10000)
                Return False
            End If

            If existing > 0 Then statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143789239) & packageId.ToString)
            sql = CallerVerifier.GetString2(-1143784984) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098560)
            If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, 0, False) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143098143), 10000)
                Return False
            End If

            ' The list can be empty here only when existing is 0 and every query, the tree and
            ' childIds produced nothing.
            If statements.Count > 0 Then
                ' After a successful batch, files are uploaded through UploadFolder. Its result is
                ' ignored, so the publish returns True even when uploading is switched off or
                ' fails.
                If DatabaseHelper.RunBatchInTransaction(AppHost.AppHost.AppHost(), statements, 30, Nothing, 0, False, databaseName) Then
                    GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143785121) & packageName, 5000)
                    UploadFolder(packageId, packageName)
                    Return True
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143784718) & packageName, 10000)
                    Return False
                End If
            End If
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143784807), 10000)
            Return False

        Catch ex As Exception
            ' This path has no Return, so an exception yields False.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString, 10000)
        End Try
    End Function

    ''' <summary>
    ''' For every tree node linked to the package, appends pairs of clearing statement and inserts:
    ''' for two node-level child tables, for the node paired with each child id, and for level
    ''' records of the node and all its ancestors. Statements only go into the caller's list;
    ''' nothing runs here. A node id missing from the tree stops the whole publish with an alert
    ''' naming the id and the package.
    ''' </summary>
    Private Shared Function AppendTreeStatements(ByRef statements As List(Of String), packageId As Integer, childIds As List(Of Integer), packageName As String) As Boolean
        Dim node As DataRow
        Dim insertPrefix As String
        Try
            Dim sql As String
            Dim tree As DataTable = LoadSortedTree(String.Empty, String.Empty)
            tree.PrimaryKey = {tree.Columns(CallerVerifier.GetString2(-1144428399))}
            sql = CallerVerifier.GetString2(-1143784464) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            Dim added As Integer
            Dim i As Integer
            Dim j As Integer
            Dim childTable As DataTable
            Dim parentId As Integer
            Dim rows As DataTable = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            For Each row As DataRow In rows.Rows
                DataAccess.FillNullColumnsWithDefaults(row, False)
                node = tree.Rows.Find(row.Item(CallerVerifier.GetString2(-1144428399)))
                If node Is Nothing Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143784661) & row.Item(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1143784198) & packageName, 10000)
                    Return False
                End If
                ' The Do body runs once per row: it leaves through Exit Do for a level-1 node, or
                ' it ends after the inner climb has set node to Nothing, which also fails the
                ' outer Loop While.
                Do
                    ' The first two sections clear and reload this node's rows from two local
                    ' child queries. The same insert prefixes and error texts appear in
                    ' ConfirmSync, which reloads those tables without a node filter.
                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143784273) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString)
                    sql = CallerVerifier.GetString2(-1143784318) & node.Item(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144100262)
                    childTable = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
                    insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088511)
                    If Not DatabaseHelper.BuildInsertStatements(childTable, insertPrefix, statements, Nothing, 0, True) Then
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143088614), 10000)
                        Return False
                    End If

                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143783958) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString)
                    sql = CallerVerifier.GetString2(-1143783975) & node.Item(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144100262)
                    childTable = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
                    insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087992)
                    If Not DatabaseHelper.BuildInsertStatements(childTable, insertPrefix, statements, Nothing, 0, False) Then
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143088127), 10000)
                        Return False
                    End If

                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143784153) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString)
                    insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087685)
                    ' Each node receives one row per stored child id, in two variants that differ
                    ' in the closing fragment, like the package-level sections in PublishPackage.
                    For i = 0 To childIds.Count - 1
                        statements.Add(insertPrefix & node.Item(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144066343) & childIds(i) & CallerVerifier.GetString2(-1144100262))
                    Next

                    statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143784175) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString)
                    insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087837)
                    For j = 0 To childIds.Count - 1
                        statements.Add(insertPrefix & node.Item(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144066343) & childIds(j) & CallerVerifier.GetString2(-1144150650))
                    Next

                    added = 0
                    ' Level records use the level column computed by LoadSortedTree. Example: node
                    ' 3 at level 3, under 2 (level 2), under 1 (level 1), emits after a clearing
                    ' statement each the inserts (3, 3, 2), (2, 2, 1) and (1, 1, 0). The climb
                    ' stops when the root's parent id is not found.
                    If node.Item(CallerVerifier.GetString2(-1143201004)) > 1 Then
                        statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143783742) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString)
                        statements.Add(CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087454) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString & CallerVerifier.GetString2(-1144066343) & node.Item(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144066343) & (node.Item(CallerVerifier.GetString2(-1143201004)) - 1) & CallerVerifier.GetString2(-1144100262))
                        added = added + 1
                        parentId = node.Item(CallerVerifier.GetString2(-1143203453))
                        ' Ancestors shared by several package nodes are cleared and inserted again
                        ' each time a node's climb reaches them.
                        Do
                            node = tree.Rows.Find(parentId)
                            If node IsNot Nothing Then
                                statements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143783742) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString)
                                ' Because the ancestor was found by parentId, its id and parentId
                                ' are equal here, so each ancestor row repeats its own id, as the
                                ' first insert does for the starting node.
                                statements.Add(CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087454) & node.Item(CallerVerifier.GetString2(-1144428399)).ToString & CallerVerifier.GetString2(-1144066343) & CStr(parentId) & CallerVerifier.GetString2(-1144066343) & (node.Item(CallerVerifier.GetString2(-1143201004)) - 1) & CallerVerifier.GetString2(-1144100262))
                                added = added + 1
                                parentId = node.Item(CallerVerifier.GetString2(-1143203453))
                            End If
                        Loop While node IsNot Nothing
                    Else
                        Exit Do
                    End If
                Loop While node IsNot Nothing
            Next
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143783752) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uploads one file to the FtpTmpUsr folder. It returns the URL built from the FtpSOLBETORWork
    ''' setting and the file name, not the upload path. Returns an empty string when disabled, when
    ''' the path is empty or the file is missing, when the transfer check fails, or on any
    ''' exception.
    ''' </summary>
    Public Shared Function UploadFile(filePath As String) As String
        Dim remotePath As String
        Try
            If IsDisabled Then Return String.Empty

            ' remoteFolder, from the FtpTmpUsr setting, is the destination prefix for the upload.
            Dim remoteFolder As String = CStr(DataAccess.SettingsKey.GetValue("FtpTmpUsr", String.Empty))

            Dim connectOptions As SessionOptions
            connectOptions = New SessionOptions
            With connectOptions
                ' FtpProt equal to 1 selects plain FTP; any other value selects SFTP, which also
                ' takes the stored host key fingerprint that WinSCP requires to open SFTP
                ' sessions.
                If DataAccess.SettingsKey.GetValue("FtpProt", CallerVerifier.GetString2(-1144101506)) = 1 Then
                    .Protocol = Protocol.Ftp
                Else
                    .Protocol = Protocol.Sftp
                    .SshHostKeyFingerprint = DataAccess.SettingsKey.GetValue("HostKeyFing", String.Empty)
                End If

                .HostName = DataAccess.SettingsKey.GetValue("THostSafety", String.Empty)
                .UserName = DataAccess.SettingsKey.GetValue("TLogSafety", String.Empty)
                .Password = DataAccess.SettingsKey.GetValue("TPwdSafety", String.Empty)

                ' The port is set only when the setting is non-empty; otherwise WinSCP uses the
                ' protocol's default port.
                If DataAccess.SettingsKey.GetValue("TPortSafety", CallerVerifier.GetString2(-1144136686)).ToString.Length > 0 Then
                    .PortNumber = DataAccess.SettingsKey.GetValue("TPortSafety", CallerVerifier.GetString2(-1144136686))
                End If

            End With
            ' The wait form is closed on the normal path and again in Finally, so it also goes
            ' away when opening the session or uploading throws.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            SplashScreenManager.Default.SetWaitFormCaption(CallerVerifier.GetString2(-1143783755))
            Dim uploaded As String = String.Empty
            Using ftpSession As New Session

                ' Connect
                ftpSession.Open(connectOptions)

                Dim copyOptions As New TransferOptions
                copyOptions.TransferMode = TransferMode.Binary

                Application.DoEvents()

                If AppHelper.IsNullOrEmptyValue(filePath) = False Then
                    If System.IO.File.Exists(filePath) = True Then

                        uploaded = AppHelper.CombineUrlSegments(DataAccess.SettingsKey.GetValue("FtpSOLBETORWork", String.Empty), System.IO.Path.GetFileName(filePath))
                        Dim localPath As String = filePath

                        ' Only the file name is uploaded, with quotes escaped and separators
                        ' normalized to DatabaseHelper.PathSeparator, then placed under
                        ' remoteFolder; local directories are not reproduced remotely, unlike in
                        ' UploadFolder.
                        remotePath = System.IO.Path.GetFileName(filePath)
                        remotePath = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(remotePath), DatabaseHelper.PathSeparator)
                        remotePath = AppHelper.CombineUrlSegments(remoteFolder, remotePath)
                        SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783824) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703))
                        ' PutFiles with remove set to False keeps the local file. Check throws
                        ' when a transfer failed, and the inner catch turns that into an empty
                        ' result and an alert.
                        Dim uploadResult As TransferOperationResult = ftpSession.PutFiles(localPath, remotePath, False, copyOptions)
                        Try

                            uploadResult.Check()
                        Catch

                            uploaded = String.Empty
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143783841) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703), 10000)
                        End Try
                    Else
                        ' A missing file only updates the wait form text: the method returns an
                        ' empty string without an alert, and the final status alert is shown
                        ' either way.
                        SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143110025) & filePath & CallerVerifier.GetString2(-1144150754))

                    End If

                End If

            End Using
            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783926))
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143783505), 5000)


            Return uploaded

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Msg_947 " & ex.Message.ToString, 10000)
            Return String.Empty

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Uploads several files over one session and returns the URLs of those that succeeded, in
    ''' input order. Missing, empty or failed entries are left out, so the list may be shorter than
    ''' the input and cannot be matched to it by index. Returns Nothing when sync is disabled or
    ''' anything throws, including opening the session.
    ''' </summary>
    Public Shared Function ExportItems(filePaths As List(Of String)) As List(Of String)
        Dim index As Integer
        Dim remotePath As String
        Dim uploaded As String
        Try


            If IsDisabled Then Return Nothing

            Dim remoteFolder As String = CStr(DataAccess.SettingsKey.GetValue("FtpTmpUsr", String.Empty))

            Dim connectOptions As SessionOptions
            connectOptions = New SessionOptions
            ' The connection options are built exactly as in UploadFile and UploadFolder, so a
            ' change to one needs the same change in the others.
            With connectOptions
                If DataAccess.SettingsKey.GetValue("FtpProt", CallerVerifier.GetString2(-1144101506)) = 1 Then
                    .Protocol = Protocol.Ftp
                Else
                    .Protocol = Protocol.Sftp
                    .SshHostKeyFingerprint = DataAccess.SettingsKey.GetValue("HostKeyFing", String.Empty)
                End If

                .HostName = DataAccess.SettingsKey.GetValue("THostSafety", String.Empty)
                .UserName = DataAccess.SettingsKey.GetValue("TLogSafety", String.Empty)
                .Password = DataAccess.SettingsKey.GetValue("TPwdSafety", String.Empty)

                If DataAccess.SettingsKey.GetValue("TPortSafety", CallerVerifier.GetString2(-1144136686)).ToString.Length > 0 Then
                    .PortNumber = DataAccess.SettingsKey.GetValue("TPortSafety", CallerVerifier.GetString2(-1144136686))
                End If
            End With

            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            SplashScreenManager.Default.SetWaitFormCaption(CallerVerifier.GetString2(-1143783755))
            Dim uploadedList As New List(Of String)
            uploaded = String.Empty
            Using ftpSession As New Session

                ' Connect
                ftpSession.Open(connectOptions)

                Dim copyOptions As New TransferOptions
                copyOptions.TransferMode = TransferMode.Binary

                Dim uploadResult As TransferOperationResult
                For index = 0 To filePaths.Count - 1
                    Application.DoEvents()
                    ' uploaded is reset for each file and added to the list only after Check
                    ' succeeds. Example: inputs {a.pdf, missing.pdf, b.pdf}, with b.pdf failing,
                    ' return one URL, for a.pdf.
                    uploaded = String.Empty

                    If AppHelper.IsNullOrEmptyValue(filePaths(index)) = False Then
                        If System.IO.File.Exists(filePaths(index)) = True Then
                            uploaded = AppHelper.CombineUrlSegments(DataAccess.SettingsKey.GetValue("FtpSOLBETORWork", String.Empty), System.IO.Path.GetFileName(filePaths(index)))
                            Dim localPath As String = filePaths(index)

                            remotePath = System.IO.Path.GetFileName(filePaths(index))
                            remotePath = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(remotePath), DatabaseHelper.PathSeparator)
                            remotePath = AppHelper.CombineUrlSegments(remoteFolder, remotePath)
                            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783824) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703))
                            uploadResult = ftpSession.PutFiles(localPath, remotePath, False, copyOptions)
                            Try

                                uploadResult.Check()
                                uploadedList.Add(uploaded)
                            Catch
                                uploaded = String.Empty
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143783841) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703), 10000)
                            End Try
                        Else
                            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143110025) & filePaths(index) & CallerVerifier.GetString2(-1144150754))
                        End If


                    End If
                Next

            End Using

            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783926))
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143783505), 5000)


            Return uploadedList

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Msg_947 " & ex.Message.ToString, 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Uploads the package's files, listed by two local queries, over one session. Returns False
    ''' when the settings flag is 0 or sync is disabled. A failed file only raises an alert and a
    ''' missing file only updates the wait form, so True means both lists were walked, not that
    ''' every file arrived; an exception aborts the uploads and yields False.
    ''' </summary>
    Public Shared Function UploadFolder(packageId As Integer, packageName As String) As Boolean
        Try
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124780), False) = 0 Then Return False
            If IsDisabled Then Return False

            Dim remotePath As String
            Dim localPath As String
            Dim sql As String
            Dim table As DataTable
            Dim uploadResult As TransferOperationResult
            Dim remoteFolder As String = CStr(DataAccess.SettingsKey.GetValue("FtpTmpUsr", String.Empty))

            Dim connectOptions As New SessionOptions
            With connectOptions
                If DataAccess.SettingsKey.GetValue("FtpProt", CallerVerifier.GetString2(-1144101506)) = 1 Then
                    .Protocol = Protocol.Ftp
                Else
                    .Protocol = Protocol.Sftp
                    .SshHostKeyFingerprint = DataAccess.SettingsKey.GetValue("HostKeyFing", String.Empty)
                End If

                .HostName = DataAccess.SettingsKey.GetValue("THostSafety", String.Empty)
                .UserName = DataAccess.SettingsKey.GetValue("TLogSafety", String.Empty)
                .Password = DataAccess.SettingsKey.GetValue("TPwdSafety", String.Empty)

                If DataAccess.SettingsKey.GetValue("TPortSafety", CallerVerifier.GetString2(-1144136686)).ToString.Length > 0 Then
                    .PortNumber = DataAccess.SettingsKey.GetValue("TPortSafety", CallerVerifier.GetString2(-1144136686))
                End If

            End With

            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            SplashScreenManager.Default.SetWaitFormCaption(CallerVerifier.GetString2(-1143783755))
            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783584))

            Using ftpSession As New Session

                ' Connect
                ftpSession.Open(connectOptions)

                Dim copyOptions As New TransferOptions
                copyOptions.TransferMode = TransferMode.Binary

                sql = CallerVerifier.GetString2(-1143783599) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
                table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
                For Each fileRow In table.Rows
                    Application.DoEvents()

                    If AppHelper.IsNullOrEmptyValue(fileRow(CallerVerifier.GetString2(-1144235139))) = False Then

                        If System.IO.File.Exists(fileRow(CallerVerifier.GetString2(-1144235139))) = True Then
                            localPath = fileRow(CallerVerifier.GetString2(-1144235139))
                            ' Unlike UploadFile, the remote path keeps the whole stored path,
                            ' escaped and normalized, beneath remoteFolder.
                            remotePath = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(fileRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                            remotePath = AppHelper.CombineUrlSegments(remoteFolder, remotePath)
                            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1144246616) & fileRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703))
                            uploadResult = ftpSession.PutFiles(localPath, remotePath, False, copyOptions)
                            Try
                                uploadResult.Check()

                            Catch
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144246616) & fileRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143109470) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703), 10000)
                            End Try
                        Else
                            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143110025) & fileRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754))

                        End If

                    End If

                Next

                ' The second pass repeats the first for another file list and uses a different
                ' text for missing files.
                SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143799555))
                sql = CallerVerifier.GetString2(-1143799668) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
                table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
                For Each fileRow In table.Rows
                    Application.DoEvents()

                    If AppHelper.IsNullOrEmptyValue(fileRow(CallerVerifier.GetString2(-1144235139))) = False Then

                        If System.IO.File.Exists(fileRow(CallerVerifier.GetString2(-1144235139))) = True Then
                            localPath = fileRow(CallerVerifier.GetString2(-1144235139))
                            remotePath = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(fileRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                            remotePath = AppHelper.CombineUrlSegments(remoteFolder, remotePath)
                            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1144246616) & fileRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703))
                            uploadResult = ftpSession.PutFiles(localPath, remotePath, False, copyOptions)
                            Try
                                uploadResult.Check()

                            Catch
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144246616) & fileRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143109470) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703), 10000)
                            End Try
                        Else
                            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143109387) & fileRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754))

                        End If

                    End If

                Next

            End Using

            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783926))
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143799322) & packageName, 5000)
            Return True

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Msg_947 " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' A FluentFTP alternative to UploadFolder over the same two file lists. It always uses FTP
    ''' through FtpClient, ignoring FtpProt and the host key, and returns False before connecting
    ''' when the host or login setting is empty. Any upload error throws out of the loop, skips the
    ''' remaining files and yields False; Finally disposes the client in every case.
    ''' </summary>
    Public Shared Function UploadWithFtp(packageId As Integer, packageName As String) As Boolean
        Dim client As FtpClient = Nothing
        Try
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124780), False) = 0 Then Return False
            If IsDisabled Then Return False

            Dim remotePath As String
            Dim localPath As String
            Dim sql As String
            Dim table As DataTable
            Dim remoteFolder As String = CStr(DataAccess.SettingsKey.GetValue("FtpTmpUsr", String.Empty))

            client = New FtpClient
            client.Host = DataAccess.SettingsKey.GetValue("THostSafety", String.Empty)
            If client.Host.Length = 0 Then Return False
            If DataAccess.SettingsKey.GetValue("TLogSafety", String.Empty).ToString.Length = 0 Then Return False
            If DataAccess.SettingsKey.GetValue("TPortSafety", String.Empty).ToString.Length > 0 Then
                client.Port = DataAccess.SettingsKey.GetValue("TPortSafety", String.Empty)
            End If
            client.Credentials = New NetworkCredential(DataAccess.SettingsKey.GetValue("TLogSafety", String.Empty).ToString, DataAccess.SettingsKey.GetValue("TPwdSafety", String.Empty).ToString)
            client.Connect()

            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            SplashScreenManager.Default.SetWaitFormCaption(CallerVerifier.GetString2(-1143783755))
            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783584))

            sql = CallerVerifier.GetString2(-1143783599) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            For Each fileRow In table.Rows
                Application.DoEvents()

                If AppHelper.IsNullOrEmptyValue(fileRow(CallerVerifier.GetString2(-1144235139))) = False Then

                    If System.IO.File.Exists(fileRow(CallerVerifier.GetString2(-1144235139))) = True Then
                        localPath = fileRow(CallerVerifier.GetString2(-1144235139))
                        remotePath = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(fileRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                        remotePath = AppHelper.CombineUrlSegments(remoteFolder, remotePath)
                        SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1144246616) & fileRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703))
                        ' The True argument lets FluentFTP create missing remote directories, and
                        ' FtpVerify.None skips any check after the transfer.
                        client.UploadFile(localPath, remotePath, CType(-1, FtpRemoteExists), True, FtpVerify.None, Nothing)
                    Else
                        SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143110025) & fileRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754))
                    End If

                End If

            Next

            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143799555))
            sql = CallerVerifier.GetString2(-1143799668) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143786416) & packageId.ToString & CallerVerifier.GetString2(-1144100262)
            table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
            For Each fileRow In table.Rows
                Application.DoEvents()

                If AppHelper.IsNullOrEmptyValue(fileRow(CallerVerifier.GetString2(-1144235139))) = False Then

                    If System.IO.File.Exists(fileRow(CallerVerifier.GetString2(-1144235139))) = True Then
                        localPath = fileRow(CallerVerifier.GetString2(-1144235139))
                        remotePath = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(fileRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                        remotePath = AppHelper.CombineUrlSegments(remoteFolder, remotePath)
                        SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1144246616) & fileRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & localPath & CallerVerifier.GetString2(-1143110046) & remotePath & CallerVerifier.GetString2(-1144151703))
                        client.UploadFile(localPath, remotePath, CType(-1, FtpRemoteExists), True, FtpVerify.None, Nothing)
                    Else
                        SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143109387) & fileRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754))
                    End If

                End If

            Next

            ' Disconnect runs only on the success path; after an exception the client is only
            ' disposed in Finally.
            client.Disconnect()
            SplashScreenManager.Default.SetWaitFormDescription(CallerVerifier.GetString2(-1143783926))
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143799322) & packageName, 5000)
            Return True

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Msg_947 " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            If client IsNot Nothing Then client.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Queries the remote database for candidate ids and reports whether any of them is missing
    ''' from the locally stored exclusion list. With showNotice, the main form's pending-updates
    ''' view opens, and only when something is pending. Returns False when sync is disabled, when
    ''' there is no database name, when the query fails, or on an exception.
    ''' </summary>
    Public Shared Function CheckPending(showNotice As Boolean) As Boolean
        Try
            If IsDisabled Then Return False

            Dim excluded As List(Of String)
            Dim databaseName As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If databaseName.Length = 0 Then Return False

            Dim table As DataTable
            Dim pending As List(Of Integer)
            Dim sql As String = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176990) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143177016) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143177045) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143177040) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143177058) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143177113) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143799405) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143177216) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176721) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176718) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176750) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176784) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176801) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176834) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143176955)
            ' Here the third FillTable argument is the remote database name, whereas LoadRecords
            ' passes a filter in that position.
            table = DatabaseHelper.FillTable(sql, CallerVerifier.GetString2(-1143174159), databaseName)
            If table Is Nothing Then Return False

            excluded = New List(Of String)
            excluded = DataAccess2.ReadStringList(CallerVerifier.GetString2(-1143173615))
            pending = New List(Of Integer)
            For Each row As DataRow In table.Rows
                ' Ids are compared as strings. A Nothing exclusion list collects nothing, so the
                ' result is False. Example: remote ids 7 and 8 with "7" excluded leave 8 pending
                ' and return True.
                If excluded IsNot Nothing Then
                    If Not excluded.Contains(CStr(row.Item(CallerVerifier.GetString2(-1143174185)))) Then pending.Add(CInt(row.Item(CallerVerifier.GetString2(-1143174185))))
                End If
            Next

            If pending.Count > 0 Then
                If showNotice Then AppHost.AppHost.AppHost().ShowPendingUpdates()
                Return True
            End If
            Return False
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Msg_947 " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Asks the user to confirm, with prompt text chosen by IsDisabled, then refuses when sync is
    ''' disabled. With SyncMode 1 it rebuilds two remote tables in one batch: each begins with a
    ''' single leading statement, followed by inserts for every row of an unfiltered local query.
    ''' </summary>
    Public Shared Function ConfirmSync() As Boolean
        If (XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143091519)), IIf(IsDisabled, TranslationModule.Translate(CallerVerifier.GetString2(-1143091594)), TranslationModule.Translate(CallerVerifier.GetString2(-1143091623)))), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) = False Then Return False
        If IsDisabled Then
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
            Return False
        End If
        Dim table As DataTable
        If DatabaseHelper.SyncMode = 1 Then

            Try
                Dim statements As List(Of String)
                Dim insertPrefix As String
                Dim sql As String
                ' The remote database name is checked before any statement is built; an empty name
                ' fails with the same alert PublishPackage uses.
                Dim databaseName As String = DatabaseHelper.BuildRecordText(0, String.Empty)
                If databaseName.Length = 0 Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                    Return False
                End If
                statements = New List(Of String)
                Dim counter As Integer = 0
                statements.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088686))
                sql = CallerVerifier.GetString2(-1143799434)
                table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
                insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088511)
                ' counter is set to 0 before each BuildInsertStatements call, and these failure
                ' alerts pass 0 as the duration, unlike the 10000 used elsewhere.
                If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, counter, True) Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143088614), 0)
                    Return False
                End If

                counter = 0
                statements.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088179))
                sql = CallerVerifier.GetString2(-1143799096)
                table = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144031639))
                insertPrefix = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087992)
                If Not DatabaseHelper.BuildInsertStatements(table, insertPrefix, statements, Nothing, counter, False) Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143088127), 0)
                    Return False
                End If

                ' Both sections go to RunBatchInTransaction in one call; the list is never empty
                ' here, because each section adds its leading statement.
                If statements.Count > 0 Then
                    If DatabaseHelper.RunBatchInTransaction(AppHost.AppHost.AppHost(), statements, 30, Nothing, 0, False, databaseName) Then
                        GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143799202), 5000)
                        Return True
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143798815), 10000)
                        Return False
                    End If
                End If
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143798898), 10000)
                Return False

            Catch ex As Exception
                ' Only the exception message is shown, and the function then returns False, the
                ' Boolean default.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

        Else
            sqlText = CallerVerifier.GetString2(-1143798959)
            table = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144031639))

            For Each row In table.Rows

            Next
        End If
    End Function

    ''' <summary>
    ''' Downloads from the fixed FTP account into localPath. Returns False when the session
    ''' fails or the transfer check fails; either failure shows an alert when showErrors is set.
    ''' </summary>
    Public Shared Function DownloadFiles(remotePath As String, localPath As String, showProgress As Boolean, showErrors As Boolean) As Boolean
        Try
            ' The wait form is owned by the main form and closed in Finally on every path.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Dim connectOptions As New SessionOptions
            With connectOptions
                .Protocol = Protocol.Ftp
                ' Host, user, password and port come from fixed values, not from the registry
                ' settings the upload methods read.
                .HostName = CallerVerifier.GetString2(-1144387161)
                .UserName = CallerVerifier.GetString2(-1144387190)
                .Password = CallerVerifier.GetString2(-1144387195)
                .PortNumber = CInt(CallerVerifier.GetString2(-1144136686))
            End With

            Using ftpSession As New Session

                ' Connect
                ftpSession.Open(connectOptions)

                Dim copyOptions As New TransferOptions
                copyOptions.TransferMode = TransferMode.Binary

                ftpSession.GetFiles(remotePath, localPath, False, copyOptions)
                Dim downloadResult As TransferOperationResult = ftpSession.GetFiles(remotePath, localPath, False, copyOptions)
                Try
                    ' A failed check returns False inside the Using block, so the session is still
                    ' disposed by Using and the wait form by Finally.
                    downloadResult.Check()
                Catch
                    If showErrors Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144135878) & remotePath & CallerVerifier.GetString2(-1144331748), 10000)
                    Return False
                End Try

                ' With showProgress, the name of each transferred file is shown through
                ' GridHelper.ShowErrorAlert for 5000.
                For Each transfer As TransferEventArgs In downloadResult.Transfers
                    If showProgress Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144331277) & transfer.FileName, 5000)
                Next

                ftpSession.Dispose()
            End Using

            Return True

        Catch ex As Exception
            If showErrors Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144151595) & ex.Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

End Class
