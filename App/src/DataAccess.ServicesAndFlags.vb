' Wraps three kinds of work for the DataAccess class: driving Windows services, reading single
' values and rows from SQL Server, and running one-statement transactions. The service methods
' either feed lines to a child process and scan its captured output for marker text, or use
' ServiceController to read the status, then stop, start or continue the service and wait for the
' end state. Results and errors go to an optional GridView log through
' GridHelper.AddTimestampedLogRow and, when asked, to alerts or message boxes, so many methods
' report by returning a Boolean instead of throwing. The query helpers build SQL text from lookup
' strings and arguments and share the ControlTypeName field and the IsDirty flag with the rest of
' the class. The commit helpers close the connection they are given once the statement has run or
' failed.
Imports System.ServiceProcess
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Win32

Partial Public NotInheritable Class DataAccess

    ''' <summary>
    ''' Rejects names holding &amp;, |, &lt;, &gt;, ^, %, a double quote, CR, LF or NUL, because the
    ''' name is written as part of a line to a child process's input. Nothing passes through
    ''' unchanged, and any other name is returned as is. The ArgumentException thrown here lands in
    ''' each caller's Catch, so a bad name ends as a logged error and a False result.
    ''' </summary>
    Private Shared Function ShellServiceArgument(serviceName As String) As String
        If serviceName IsNot Nothing AndAlso serviceName.IndexOfAny(New Char() {"&"c, "|"c, "<"c, ">"c, "^"c, "%"c, """"c, ControlChars.Cr, ControlChars.Lf, ControlChars.NullChar}) >= 0 Then
            Throw New ArgumentException("Invalid service name.", NameOf(serviceName))
        End If
        Return serviceName
    End Function

    ''' <summary>
    ''' Starts a child process with redirected standard streams and writes two lines to it: a lookup
    ''' prefix plus the checked service name, then a second fixed line. It reads all output and
    ''' treats the service as online when stdout contains a marker string. Returns True whenever the
    ''' process ran and its output was read, whatever the marker test says. False comes only from an
    ''' exception, including a rejected name. The online case uses ShowErrorAlert with 5000 and the
    ''' other case ShowTimedAlert with 10000.
    ''' </summary>
    Public Shared Function RunShellCommand(serviceName As String, logView As GridView, showMessage As Boolean, showOutput As Boolean) As Boolean
        Try
            ' Validation runs before any process starts, so a rejected name never reaches the
            ' child's input.
            Dim serviceArgument As String = ShellServiceArgument(serviceName)
            Dim startInfo As New ProcessStartInfo(CallerVerifier.GetString2(-1144514352))
            Dim proc As New Process

            startInfo.WorkingDirectory = CallerVerifier.GetString2(-1144514398)
            startInfo.Verb = CallerVerifier.GetString2(-1144130978)
            startInfo.RedirectStandardInput = True
            ' UseShellExecute must be False for the redirect settings to work; with it True,
            ' Process.Start refuses redirected streams.
            startInfo.UseShellExecute = False
            startInfo.RedirectStandardOutput = True
            startInfo.RedirectStandardError = True

            proc = Process.Start(startInfo)

            proc.StandardInput.WriteLine(CallerVerifier.GetString2(-1144514424) + serviceArgument)
            proc.StandardInput.WriteLine(CallerVerifier.GetString2(-1144514415))

            ' ReadToEnd blocks until the child closes its standard output, so the method waits
            ' here for the child to finish handling both written lines; stdout is read completely
            ' before stderr is read.
            Dim output = proc.StandardOutput.ReadToEnd()
            Dim errorOutput = proc.StandardError.ReadToEnd()

            proc.WaitForExit()
            proc.Close()

            ' message starts as the not-online text and is replaced only when the marker is found.
            ' The same text, a separator and the raw service name form both the log line and the
            ' alert.
            Dim bOnline As Boolean = False
            Dim message As String = CallerVerifier.GetString2(-1144138019)
            If output.Contains(CallerVerifier.GetString2(-1144514450)) Then
                bOnline = True
                message = CallerVerifier.GetString2(-1144514440)
            End If

            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(message + CallerVerifier.GetString2(-1144514495) + serviceName, logView, Nothing, String.Empty, True)
            If showMessage Then
                If bOnline Then
                    GridHelper.ShowErrorAlert(message + CallerVerifier.GetString2(-1144514495) + serviceName, 5000)
                Else
                    GridHelper.ShowTimedAlert(message + CallerVerifier.GetString2(-1144514495) + serviceName, 10000)
                End If
            End If

            Return True

        Catch ex As Exception
            ' Reached for a rejected name, a failed Process.Start or a stream error. The log gets
            ' one lookup prefix and the box another, each followed by the exception message.
            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144514516) + ex.Message.ToString, logView, Nothing, String.Empty, True)
            If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514504) + ex.Message.ToString)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Same flow as RunShellCommand, but it writes a different command prefix, looks for a
    ''' different online marker and joins text with a different separator. It also passes the status
    ''' text through TranslationModule.Translate before use. Success and failure are reported the
    ''' same way, and the Catch uses one prefix for both log and box.
    ''' </summary>
    Public Shared Function RunShellCommandAlt(serviceName As String, logView As GridView, showMessage As Boolean, showOutput As Boolean) As Boolean

        Try
            Dim serviceArgument As String = ShellServiceArgument(serviceName)
            Dim startInfo As New ProcessStartInfo(CallerVerifier.GetString2(-1144514352))
            Dim proc As New Process

            startInfo.WorkingDirectory = CallerVerifier.GetString2(-1144514398)
            startInfo.Verb = CallerVerifier.GetString2(-1144130978)
            startInfo.RedirectStandardInput = True
            startInfo.UseShellExecute = False
            startInfo.RedirectStandardOutput = True
            startInfo.RedirectStandardError = True

            proc = Process.Start(startInfo)

            proc.StandardInput.WriteLine(CallerVerifier.GetString2(-1144514508) + serviceArgument)
            proc.StandardInput.WriteLine(CallerVerifier.GetString2(-1144514415))

            Dim output = proc.StandardOutput.ReadToEnd()
            Dim errorOutput = proc.StandardError.ReadToEnd()

            proc.WaitForExit()
            proc.Close()

            Dim bOnline As Boolean = False
            Dim message As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144138019))
            If output.Contains(CallerVerifier.GetString2(-1144514532)) Then
                bOnline = True
                message = TranslationModule.Translate(CallerVerifier.GetString2(-1144514440))
            End If

            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(message + CallerVerifier.GetString2(-1144514066) + serviceName, logView, Nothing, String.Empty, True)
            If showMessage Then
                If bOnline Then
                    GridHelper.ShowErrorAlert(message + CallerVerifier.GetString2(-1144514066) + serviceName, 5000)
                Else
                    GridHelper.ShowTimedAlert(message + CallerVerifier.GetString2(-1144514066) + serviceName, 10000)
                End If
            End If

            Return True

        Catch ex As Exception
            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144514104) + ex.Message.ToString, logView, Nothing, String.Empty, True)
            If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514104) + ex.Message.ToString)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Runs the same kind of child process with a third command prefix, then shows the raw stdout
    ''' in a message box when showOutput is set. The output is tested against two markers in order,
    ''' and only the first match is logged and alerted, each with its own suffix after the service
    ''' name. When neither marker appears, nothing is reported and the result is still True.
    ''' </summary>
    Public Shared Function RunShellCommandChecked(serviceName As String, logView As GridView, showMessage As Boolean, showOutput As Boolean) As Boolean
        Try
            Dim serviceArgument As String = ShellServiceArgument(serviceName)
            Dim startInfo As New ProcessStartInfo(CallerVerifier.GetString2(-1144514352))
            Dim proc As New Process

            startInfo.WorkingDirectory = CallerVerifier.GetString2(-1144514398)
            startInfo.Verb = CallerVerifier.GetString2(-1144130978)
            startInfo.RedirectStandardInput = True
            startInfo.UseShellExecute = False
            startInfo.RedirectStandardOutput = True
            startInfo.RedirectStandardError = True

            proc = Process.Start(startInfo)

            proc.StandardInput.WriteLine(CallerVerifier.GetString2(-1144514108) + serviceArgument)
            proc.StandardInput.WriteLine(CallerVerifier.GetString2(-1144514415))

            Dim output = proc.StandardOutput.ReadToEnd()
            Dim errorOutput = proc.StandardError.ReadToEnd()

            proc.WaitForExit()
            proc.Close()

            ' The box shows the complete captured stdout before any marker test and blocks until
            ' it is dismissed.
            If showOutput Then DevExpress.XtraEditors.XtraMessageBox.Show(output, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)

            If output.Contains(CallerVerifier.GetString2(-1144514131)) Then
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144514113) + serviceName + CallerVerifier.GetString2(-1144514176), logView, Nothing, String.Empty, True)
                If showMessage Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144514113) + serviceName + CallerVerifier.GetString2(-1144514176), 5000)
            ElseIf output.Contains(CallerVerifier.GetString2(-1144514159)) Then
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144514113) + serviceName + CallerVerifier.GetString2(-1144514205), logView, Nothing, String.Empty, True)
                If showMessage Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144514113) + serviceName + CallerVerifier.GetString2(-1144514205), 5000)
            End If
            Return True

        Catch ex As Exception
            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144514180) + ex.Message.ToString, logView, Nothing, String.Empty, True)
            If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514180) + ex.Message.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stops a service through ServiceController. It checks the name, reads and logs the current
    ''' status, then stops the service only when it is Running or StartPending and waits for
    ''' Stopped. Any other status is left alone and still counts as success, so True covers both a
    ''' completed stop and a status that needed no action. False means the name check, the status
    ''' read, the stop or the wait failed.
    ''' </summary>
    Public Shared Function StopService(name As String, logView As GridView, showMessage As Boolean) As Boolean

        Try
            ' In Visual Basic a Nothing string compares equal to String.Empty, so a missing name
            ' takes this branch too and no ServiceController is created.
            If name = String.Empty Then
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144514232)), logView, Nothing, String.Empty, True)
                If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144514232)))
                Return False
            End If

            Dim servicename As String = name
            Dim sc As ServiceController = Nothing
            Dim notice As String = String.Empty

            ' The constructor does not contact the service; a wrong name or missing rights first
            ' surfaces when Status is read below.
            sc = New ServiceController(servicename)
            Using sc

                Dim m As String 'status now
                ' Guarded separately so an unknown service is reported with its own text and
                ' returns False before any stop is attempted; Using still disposes sc on this
                ' Return.
                Try
                    m = sc.Status.ToString
                Catch ex As Exception
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144514275) + ex.Message + CallerVerifier.GetString2(-1144186110), logView, Nothing, String.Empty, True)
                    If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514275) + ex.Message.ToString + CallerVerifier.GetString2(-1144186110))
                    Return False
                End Try

                notice = CallerVerifier.GetString2(-1144515976) + servicename + CallerVerifier.GetString2(-1144513838) + m
                GridHelper.AddTimestampedLogRow(notice, logView, Nothing, String.Empty, True)

#Region "code"

                ' StartPending is included so a service that is still coming up is stopped as
                ' well, without first waiting for it to reach Running.
                If sc.Status.Equals(ServiceControllerStatus.Running) Or sc.Status.Equals(ServiceControllerStatus.StartPending) Then
                    Try
                        notice = CallerVerifier.GetString2(-1144513888) + servicename
                        GridHelper.AddTimestampedLogRow(notice, logView, Nothing, String.Empty, True)

                        sc.Stop()
                        ' WaitForStatus has no time limit here and returns only once Stopped is
                        ' reported, so the status logged next is the one reached after the wait.
                        sc.WaitForStatus(ServiceControllerStatus.Stopped)

                        notice = CallerVerifier.GetString2(-1144513918) + servicename + CallerVerifier.GetString2(-1144513897) + sc.Status.ToString
                        GridHelper.AddTimestampedLogRow(notice, logView, Nothing, String.Empty, True)
                    Catch ex As Exception
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144513952) + servicename + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString, logView, Nothing, String.Empty, True)
                        If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144513952) + ex.Message.ToString)
                        Return False
                    End Try
                End If

                ' Shown on every path that reaches this point, including statuses for which
                ' nothing was stopped.
                If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144513957) + servicename + CallerVerifier.GetString2(-1144514042))

#End Region
            End Using

            Return True

        Catch ex As Exception
            ' Handles failures outside the inner guards, such as an error while logging or while
            ' creating the controller.
            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144513551) + ex.Message.ToString, logView, Nothing, String.Empty, True)
            If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144513551) + ex.Message.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Mirror of StopService for starting. After the same name check and status read, it acts on
    ''' Stopped, StopPending and Paused, waits with no time limit for Running, and then reports. The
    ''' final box adds a translated lookup text after the service name. The outer error box carries
    ''' a translated caption and an error icon.
    ''' </summary>
    Public Shared Function StartService(name As String, logView As GridView, showMessage As Boolean) As Boolean
        Try
            If name = String.Empty Then
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144514232)), logView, Nothing, String.Empty, True)
                If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144514232)))
                Return False
            End If

            Dim servicename As String = name
            Dim sc As ServiceController = Nothing
            Dim notice As String = String.Empty

            sc = New ServiceController(servicename)
            Using sc

                Dim m As String 'status now
                Try
                    m = sc.Status.ToString
                Catch ex As Exception
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144514275) + ex.Message + CallerVerifier.GetString2(-1144186110), logView, Nothing, String.Empty, True)
                    If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514275) + ex.Message.ToString + CallerVerifier.GetString2(-1144186110))
                    Return False
                End Try

                notice = CallerVerifier.GetString2(-1144515976) + servicename + CallerVerifier.GetString2(-1144513838) + m
                GridHelper.AddTimestampedLogRow(notice, logView, Nothing, String.Empty, True)

#Region "code"

                ' Stopped and StopPending lead to a start, Paused to a continue. A service already running or
                ' starting skips to the confirmation and returns True.
                If sc.Status.Equals(ServiceControllerStatus.Stopped) Or sc.Status.Equals(ServiceControllerStatus.StopPending) Or sc.Status.Equals(ServiceControllerStatus.Paused) Then
                    Try
                        notice = CallerVerifier.GetString2(-1144513587) + servicename
                        GridHelper.AddTimestampedLogRow(notice, logView, Nothing, String.Empty, True)

                        If sc.Status.Equals(ServiceControllerStatus.Paused) Then
                            sc.Continue()
                        Else
                            ' A StopPending service is first waited into Stopped and only then
                            ' started, so it goes through two waits before Running.
                            If sc.Status.Equals(ServiceControllerStatus.StopPending) Then sc.WaitForStatus(ServiceControllerStatus.Stopped)
                            sc.Start()
                        End If
                        ' Both Continue and Start end at this wait, so reaching the next line
                        ' means Running was reported.
                        sc.WaitForStatus(ServiceControllerStatus.Running)

                        notice = CallerVerifier.GetString2(-1144513918) + servicename + CallerVerifier.GetString2(-1144513897) + sc.Status.ToString
                        GridHelper.AddTimestampedLogRow(notice, logView, Nothing, String.Empty, True)
                    Catch ex As Exception
                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144513618) + servicename + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString, logView, Nothing, String.Empty, True)
                        If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144513618) + servicename + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString)
                        Return False
                    End Try
                End If

                If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144513957) + servicename + CallerVerifier.GetString2(-1144118488) + TranslationModule.Translate(CallerVerifier.GetString2(-1144513664)))

#End Region
            End Using

            Return True

        Catch ex As Exception
            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144513669) + ex.Message.ToString, logView, Nothing, String.Empty, True)
            If showMessage Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144513669) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a scalar query from a lookup string on the given connection and treats any nonzero
    ''' result as set. Every exception, such as a bad connection string or a failing query, reads as
    ''' False, so callers see unset and unreachable alike.
    ''' </summary>
    Public Shared Function IsFlagOneSet(connString As String) As Boolean
        Try
            Return ExecuteScalarBoolToIntFromConnString(CallerVerifier.GetString2(-1144513673), connString) <> 0
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same as IsFlagOneSet, with a different query text.
    ''' </summary>
    Public Shared Function IsFlagTwoSet(connString As String) As Boolean
        Try
            Return ExecuteScalarBoolToIntFromConnString(CallerVerifier.GetString2(-1144513789), connString) <> 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The number is appended to the end of the lookup query text with &amp;, so number 7 yields
    ''' that text followed by the character 7, and a negative number adds a minus sign. Nonzero
    ''' means set, and any exception means False.
    ''' </summary>
    Public Shared Function IsNumberedFlagSet(connString As String, number As Integer) As Boolean
        Try
            Return ExecuteScalarBoolToIntFromConnString(CallerVerifier.GetString2(-1144513344) & number, connString) <> 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as IsNumberedFlagSet, with another query prefix.
    ''' </summary>
    Public Shared Function IsNumberedFlagSetAlt(connString As String, number As Integer) As Boolean
        Try
            Return ExecuteScalarBoolToIntFromConnString(CallerVerifier.GetString2(-1144513407) & number, connString) <> 0
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same pattern again, with a third query prefix and the same nonzero and exception rules.
    ''' </summary>
    Public Shared Function IsNumberedOptionSet(connString As String, number As Integer) As Boolean
        Try
            Return ExecuteScalarBoolToIntFromConnString(CallerVerifier.GetString2(-1144513445) & number, connString) <> 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same pattern, with a fourth query prefix.
    ''' </summary>
    Public Shared Function IsNumberedOptionSetAlt(connString As String, number As Integer) As Boolean
        Try
            Return ExecuteScalarBoolToIntFromConnString(CallerVerifier.GetString2(-1144513515) & number, connString) <> 0
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Appends number to a lookup query prefix and returns the integer read by
    ''' QueryIntWithConnectionString, passing 30 and True unchanged. Any exception gives 0, which
    ''' callers cannot tell apart from a stored 0.
    ''' </summary>
    Public Shared Function ReadNumberedInt(connString As String, number As Integer) As Integer
        Try
            Return QueryIntWithConnectionString(CallerVerifier.GetString2(-1144513105) & number, connString, 30, True)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same as ReadNumberedInt, with another query prefix.
    ''' </summary>
    Public Shared Function ReadNumberedIntAlt(connString As String, number As Integer) As Integer
        Try
            Return QueryIntWithConnectionString(CallerVerifier.GetString2(-1144513181) & number, connString, 30, True)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs one query for recordId and copies each returned column into values at the index its
    ''' name has in fieldNames. values must therefore be at least as long as fieldNames and in the
    ''' same order, and columns not in fieldNames are ignored. With several rows, later rows
    ''' overwrite earlier ones. The empty Catch swallows every exception and leaves values as filled
    ''' up to that point.
    ''' </summary>
    Public Shared Sub FillRowValues(ByRef values As List(Of String), selectClause As String, fieldNames As List(Of String), tableName As String, recordId As Integer, defaultValue As String, dateLength As Int16)
        Try
            ' When the table name contains the first lookup string but not yet the prefix string,
            ' it is wrapped in the prefix and suffix strings. A name that already holds the prefix
            ' is left as it is, so the wrap happens only once.
            If tableName.Contains(CallerVerifier.GetString2(-1144118488)) And tableName.Contains(CallerVerifier.GetString2(-1144185877)) = False Then
                tableName = CallerVerifier.GetString2(-1144185877) + tableName + CallerVerifier.GetString2(-1144186110)
            End If

            ' The query text is stored in the shared ControlTypeName field, so each call
            ' overwrites it and other members of DataAccess can see it. recordId is joined as its
            ' decimal digits.
            ControlTypeName = selectClause + CallerVerifier.GetString2(-1144519935) + tableName + CallerVerifier.GetString2(-1144252835) & recordId & CallerVerifier.GetString2(-1144100262)
            ' Reads through the shared ConnectionString rather than a parameter. Using disposes
            ' the reader even when a later step throws.
            Using r As SqlClient.SqlDataReader = ExecuteQueryReader(ConnectionString, ControlTypeName, True)
                Dim i As Integer
                Dim m As Integer
                Dim p As Integer

                If r.HasRows Then
                    Do While r.Read()
                        For i = 0 To r.FieldCount - 1
                            m = fieldNames.IndexOf(r.GetName(i))
                            If m > -1 Then
                                ' The date test runs first. A value whose text parses as a date
                                ' and has at least 10 characters is cut to its first dateLength
                                ' characters; for example, a 19-character date text with
                                ' dateLength 10 keeps 10. A dateLength longer than the text throws
                                ' and ends the fill through the empty Catch.
                                If IsDate(r(i).ToString) And r(i).ToString.Length >= 10 Then
                                    values(m) = r(i).ToString.Substring(0, dateLength)
                                ElseIf r(i) Is DBNull.Value Then
                                    values(m) = defaultValue
                                Else
                                    ' IIf evaluates both branches and returns an Object, which is
                                    ' converted back to String on assignment. A value equal to the
                                    ' lookup string is stored as empty.
                                    values(m) = IIf(r(i).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, r(i).ToString)
                                End If
                            End If
                        Next
                    Loop
                Else
                    ' With no rows at all, every entry in values, not only those named in
                    ' fieldNames, is set to the same lookup string.
                    For p = 0 To values.Count - 1
                        values(p) = CallerVerifier.GetString2(-1144224437)
                    Next
                End If
            End Using

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Differs from FillRowValues in taking its own connection string, in filling by position
    ''' without a field-name list, and in its errors: a failed query is not reported (OpenReader
    ''' gives Nothing and values stay as they were), while other errors show a timed alert.
    ''' </summary>
    Public Shared Sub FillRowValuesFromConnection(connString As String, ByRef values As List(Of String), selectClause As String, tableName As String, recordId As Integer, defaultValue As String, dateLength As Int16)
        Try
            ' Same one-time wrapping rule as FillRowValues.
            If tableName.Contains(CallerVerifier.GetString2(-1144118488)) And tableName.Contains(CallerVerifier.GetString2(-1144185877)) = False Then
                tableName = CallerVerifier.GetString2(-1144185877) + tableName + CallerVerifier.GetString2(-1144186110)
            End If

            ' Writes the same shared ControlTypeName field as FillRowValues, so the last query
            ' built by either method stays there.
            ControlTypeName = selectClause + CallerVerifier.GetString2(-1144519935) + tableName + CallerVerifier.GetString2(-1144252835) & recordId & CallerVerifier.GetString2(-1144100262)
            Using r As SqlClient.SqlDataReader = OpenReader(connString, ControlTypeName)
                Dim i As Integer
                Dim m As Integer
                If r Is Nothing Then Return
                If r.HasRows Then
                    Do While r.Read()
                        ' Column i fills values(i), so the select clause must list its columns in
                        ' the order of values. If values has more entries than the reader has
                        ' columns, r(i) throws and the Catch shows the message.
                        For i = 0 To values.Count - 1
                            If IsDate(r(i).ToString) And r(i).ToString.Length >= 10 Then
                                values(i) = r(i).ToString.Substring(0, dateLength)
                            ElseIf r(i) Is DBNull.Value Then
                                values(i) = defaultValue
                            Else
                                values(i) = IIf(r(i).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, r(i).ToString)
                            End If
                        Next
                    Loop
                Else
                    For m = 0 To values.Count - 1
                        values(m) = CallerVerifier.GetString2(-1144224437)
                    Next
                End If
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try


    End Sub

    ''' <summary>
    ''' Chooses between two layouts by the shared IsDirty flag. When the flag is set, first and
    ''' second are each used once between lookup strings. Otherwise first appears twice, before and
    ''' after second: inputs A and B give prefix, A, separator, B, another separator, A, suffix.
    ''' </summary>
    Public Shared Function BuildQualifiedPath(first As String, second As String) As String
        If IsDirty = True Then
            Return CallerVerifier.GetString2(-1144513235) + first + CallerVerifier.GetString2(-1144066343) + second + CallerVerifier.GetString2(-1144100262)
        Else
            Return CallerVerifier.GetString2(-1144513217) + first + CallerVerifier.GetString2(-1144279409) + second + CallerVerifier.GetString2(-1144066343) + first + CallerVerifier.GetString2(-1144100262)
        End If
    End Function

    ''' <summary>
    ''' When IsDirty is set, value is enclosed between two lookup strings; otherwise a different
    ''' prefix is put in front and nothing follows. value is inserted exactly as given.
    ''' </summary>
    Public Shared Function BuildQuotedValue(value As String) As String
        If IsDirty = True Then
            Return CallerVerifier.GetString2(-1144513267) + value + CallerVerifier.GetString2(-1144513250)
        Else
            Return CallerVerifier.GetString2(-1144512798) + value
        End If
    End Function

    ''' <summary>
    ''' Runs sql as a scalar inside its own transaction on conn, commits, and returns the result
    ''' converted to Integer. conn is reopened first and closed in Finally, so callers must not
    ''' expect it to be open afterwards. On a SqlException the transaction is rolled back and an
    ''' error box is shown, with a dedicated text for error 2601. The function then ends without a
    ''' Return, giving 0. Other exception types are not caught and propagate after Finally.
    ''' </summary>
    Public Shared Function ExecuteScalarWithCommit(sql As String, conn As SqlClient.SqlConnection, notify As Boolean) As Integer
        Dim cmd As New SqlClient.SqlCommand
        Dim retValue As Integer
        ReopenConnection(conn)
        Dim tran As SqlClient.SqlTransaction = conn.BeginTransaction

        cmd.Connection = conn
        ' The command must carry the transaction, because SqlClient refuses to run a command on a
        ' connection with a pending local transaction unless the command is enlisted in it.
        cmd.Transaction = tran
        cmd.CommandText = sql
        Dim sqexp As SqlClient.SqlException
        Try
            ' A Nothing scalar, as when the query returns no rows, converts to 0. A DBNull or
            ' non-numeric result raises a cast error that is not a SqlException.
            retValue = cmd.ExecuteScalar()
            tran.Commit()
            ' The notice appears only when notify is True and the setting, read with default
            ' False, equals 1; And evaluates the setting even when notify is False.
            If notify And SettingsKey.GetValue(CallerVerifier.GetString2(-1144520225), False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)
            Return retValue
        Catch sqexp
            tran.Rollback()

            If sqexp.Number = 2601 Then ' trung khóa
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144512776)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144512983)), sqexp.Message), TranslationModule.Translate(CallerVerifier.GetString2(-1144520348)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Finally
            ' Disposing an uncommitted transaction, as after a non-SQL error, rolls it back before
            ' the connection is closed.
            tran.Dispose()
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same transaction pattern as ExecuteScalarWithCommit, for a statement without a result. It
    ''' returns 1 after a commit, regardless of how many rows changed. After a SqlException and
    ''' rollback it returns False, which converts to 0. The notice setting uses a different key and
    ''' is tested against 1 with no caller switch.
    ''' </summary>
    Public Overloads Shared Function ExecuteNonQueryWithCommit(sql As String, conn As SqlClient.SqlConnection) As Integer

        Dim cmd As New SqlClient.SqlCommand

        ReopenConnection(conn)
        Dim tran As SqlClient.SqlTransaction = conn.BeginTransaction
        cmd.Connection = conn
        cmd.Transaction = tran
        cmd.CommandText = sql
        Dim sqexp As SqlClient.SqlException
        Try
            cmd.ExecuteNonQuery()
            tran.Commit()
            If SettingsKey.GetValue(CallerVerifier.GetString2(-1144324900), False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)
            Return 1
        Catch sqexp
            tran.Rollback()

            If sqexp.Number = 2601 Then ' trung khóa
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144512776)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144512520)), sqexp.Message), CallerVerifier.GetString2(-1144519958), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        Finally
            tran.Dispose()
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs sql in a transaction and returns the affected row count from ExecuteNonQuery. When
    ''' ExecuteNonQuery itself raises a SqlException, it returns 0, since retValue keeps its initial
    ''' value. Error 547, SQL Server's constraint-conflict number, gets its own translated text;
    ''' other SQL errors show a fixed prefix plus the server message.
    ''' </summary>
    Public Overloads Shared Function ExecuteNonQueryReturningRows(sql As String, conn As SqlClient.SqlConnection) As Integer
        Dim cmd As New SqlClient.SqlCommand
        Dim retValue As Integer

        ReopenConnection(conn)
        Dim tran As SqlClient.SqlTransaction = conn.BeginTransaction

        cmd.Connection = conn
        cmd.Transaction = tran
        cmd.CommandText = sql
        Dim sqexp As SqlClient.SqlException
        Try
            retValue = cmd.ExecuteNonQuery()
            tran.Commit()
            ' Unlike the two methods above, the setting value is used directly as the condition
            ' instead of being compared with 1.
            If SettingsKey.GetValue(CallerVerifier.GetString2(-1144519995), False) Then GridHelper.ShowWarningNotice(String.Empty)
        Catch sqexp
            tran.Rollback()

            If sqexp.Number = 547 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144520019)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144512627) + sqexp.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            conn.Close()
        End Try
        Return retValue
    End Function

    ''' <summary>
    ''' Returns a fixed lookup string with no declared type, so callers receive an Object;
    ''' CheckServiceStatus runs it as query text.
    ''' </summary>
    Public Shared Function GetServiceName()
        Return CallerVerifier.GetString2(-1144512615)
    End Function

    ''' <summary>
    ''' Reads a connection string through ReadRegistryConnection and runs two string queries on it.
    ''' Returns True when the first result starts with one lookup prefix or the second equals
    ''' another lookup value. Or evaluates both tests, so a Nothing first result makes StartsWith
    ''' throw, which the Catch turns into a timed alert and False.
    ''' </summary>
    Public Shared Function CheckServiceStatus() As Boolean
        Try

            Dim con As String = ReadRegistryConnection(False, String.Empty)

            Dim user = QueryStringWithConnectionString(GetServiceName, con, True)
            Dim pass = QueryStringWithConnectionString(CallerVerifier.GetString2(-1144512690), con, True)
            If user.StartsWith(CallerVerifier.GetString2(-1144512716)) Or pass = CallerVerifier.GetString2(-1144512742) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns a fixed query text as an Object; ShowColumnReport runs it.
    ''' </summary>
    Public Shared Function GetColumnQuery()
        Return CallerVerifier.GetString2(-1144463121)
    End Function

    ''' <summary>
    ''' Places tableName between two lookup strings exactly as given and returns the result as an
    ''' Object.
    ''' </summary>
    Public Shared Function BuildTableQuery(tableName As String)
        Return CallerVerifier.GetString2(-1144462846) + tableName + CallerVerifier.GetString2(-1144462108)
    End Function

    ''' <summary>
    ''' Runs the column query on the shared Connection and turns the first row of the result
    ''' sideways: each source column becomes one row holding a 1-based position, the column name and
    ''' the value as text. An empty result makes Rows(0) throw, which ends in a timed alert with no
    ''' form shown.
    ''' </summary>
    Public Shared Sub ShowColumnReport()
        Try
            Dim ds As DataTable = FillDataTable(GetColumnQuery, CallerVerifier.GetString2(-1144462139), Connection)
            Dim dt As New DataTable
            AddIntColumn(dt, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            AddStringColumn(dt, CallerVerifier.GetString2(-1144462122), False, 0, String.Empty, String.Empty, -1)
            AddStringColumn(dt, CallerVerifier.GetString2(-1144256874), True, 0, String.Empty, String.Empty, -1)

            ' i is raised before it is used, so numbering starts at 1; a three-column result gives
            ' rows 1, 2 and 3.
            Dim i As Integer = 0

            ' Only the first row of the query result is read; any further rows are ignored.
            Dim drdt As DataRow = ds.Rows(0)
            For Each dc As DataColumn In ds.Columns
                Dim r As DataRow = dt.NewRow
                i += 1
                r(CallerVerifier.GetString2(-1144101327)) = i
                r(CallerVerifier.GetString2(-1144462122)) = dc.ColumnName
                r(CallerVerifier.GetString2(-1144256874)) = AppHelper.ToStringOrEmpty(drdt(dc))
                dt.Rows.Add(r)
            Next

            ' A new GridForm8 is built only when ActivateOwnedForm returns False for the lookup
            ' name. It receives dt as its last argument and is added as an owned form of AppHost
            ' before Show.
            If FormLauncher.ActivateOwnedForm(AppHost.AppHost.AppHost(), CallerVerifier.GetString2(-1144029664)) = False Then
                Dim fcn As New GridForm8(String.Empty, CallerVerifier.GetString2(-1144462171), 800, 800, CallerVerifier.GetString2(-1144462208), String.Empty,
                                  True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, dt)

                AppHost.AppHost.AppHost().AddOwnedForm(fcn)
                fcn.Show()

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
