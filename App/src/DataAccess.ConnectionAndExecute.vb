' Builds SQL Server connection strings from registry values or from delimited text, checks that a
' database can be reached, and runs queries and stored procedures. The registry readers open a
' subkey under the machine or user hive, picked by UseMachineHive, and leave their result in the
' shared ControlTypeName field before returning it, so these calls share that field. Reader
' methods open their own connection with CommandBehavior.CloseConnection, so whoever receives the
' reader must close it to release the connection. The scalar helpers all use the shared
' CommandConnection, open it if it is closed and close it afterwards. Most failures show a
' DevExpress message box and return empty, zero, DBNull or Nothing instead of throwing.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataAccess
#Region "Public Variable"
#End Region


    ''' <summary>
    ''' Tests the connection string from BuildStatusText(False) by opening it, after several gates
    ''' that return False: an empty string, a missing btnRunService setting, or, when the string
    ''' contains "cdh3", a DbPath that is unset or names no existing file. IsAlertErrorMsg only
    ''' controls the message boxes. The splash screen is closed before each box so it cannot hide
    ''' the box. A failed open always shows ConnectionSettingsForm.
    ''' </summary>
    Public Shared Function VerifyDatabaseConnection(ByVal IsAlertErrorMsg As Boolean) As Boolean
        Dim oConn As New System.Data.SqlClient.SqlConnection
        Try
            oConn.ConnectionString = BuildStatusText(False)

            ' An empty string returns False with no alert, and the Finally block still runs.
            If oConn.ConnectionString = String.Empty Then Return False
            ' The service setting is checked for every connection string, not only for the "cdh3"
            ' case below.
            If (SettingsKey.GetValue("btnRunService", String.Empty) = String.Empty) Then
                If IsAlertErrorMsg Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Khởi động dịch vụ SQL Server"), TranslationModule.Translate("Chú ý"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            End If
            If oConn.ConnectionString.Contains("cdh3") Then
                Dim vPath As String
                vPath = SettingsKey.GetValue("DbPath", String.Empty)
                If vPath = String.Empty Then
                    If IsAlertErrorMsg Then
                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Mời nhập đường dẫn Database"), TranslationModule.Translate("Chú ý"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Return False
                Else
                    If (System.IO.File.Exists(vPath) = False) Then
                        If IsAlertErrorMsg Then
                            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không tìm thấy Database") & vbNewLine & vPath, TranslationModule.Translate("Chú ý"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        Return False
                    End If
                End If
                Try
                    ' Errors from starting the service are ignored so the open below is still
                    ' tried. If the service did not start, the open fails and the Catch shows the
                    ' settings form.
                    RunShellCommandAlt(SettingsKey.GetValue("btnRunService", String.Empty), Nothing, False, True)
                Catch
                End Try
            End If

            oConn.Open()
            If IsAlertErrorMsg Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Quá trình kết nối cơ sở dữ liệu thành công"), TranslationModule.Translate("Thông Báo"), MessageBoxButtons.OK)
            End If
            Return True
        Catch ex As Exception
            If IsAlertErrorMsg Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lỗi kết nối cơ sở dữ liệu") & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Chú ý"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The settings form opens even when IsAlertErrorMsg is False, so a silent check can
            ' still pop up a window, owned by AppHost.
            Dim frm As New ConnectionSettingsForm
            My.Forms.AppHost.AddOwnedForm(frm)
            frm.Show()
            Return False
        Finally
            ' Finally also runs after the early Returns above. Closing a SqlConnection that never
            ' opened does nothing, so those paths are covered too.
            oConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Passes the argument as the server name to ReadConnectionFromRegistry with an empty database,
    ''' so DB_Name comes from the registry. Unlike VerifyDatabaseConnection, a failure closes no
    ''' splash screen and opens no settings form. It only returns False.
    ''' </summary>
    Public Shared Function TryOpenConnection(ByVal aY_Connection_string As String, ByVal IsAlertErrorMsg As Boolean) As Boolean
        Dim oConn As New System.Data.SqlClient.SqlConnection
        Try
            ' Port 10 is passed, so the registry SQL_Port value is never read. That value is only
            ' used when the port argument is 0.
            oConn.ConnectionString = ReadConnectionFromRegistry(aY_Connection_string, 10, String.Empty)
            If oConn.ConnectionString = String.Empty Then Return False
            oConn.Open()
            If IsAlertErrorMsg Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Quá trình kết nối cơ sở dữ liệu thành công"), TranslationModule.Translate("Thông Báo"), MessageBoxButtons.OK)
            Return True
        Catch ex As Exception
            If IsAlertErrorMsg Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lỗi kết nối cơ sở dữ liệu"), TranslationModule.Translate("Chú ý"), MessageBoxButtons.OK)
            Return False
        Finally
            oConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Shows the name and status of the Windows service named by avalue. Reading Status sits in its
    ''' own Try, so if it fails a warning appears and the information box still follows with an
    ''' empty status, which means the user sees two boxes.
    ''' </summary>
    Public Shared Sub ShowServiceStatus(ByVal avalue As String)
        Try
            Dim sServiceName As String = avalue
            Dim sStatus As String = String.Empty
            Dim msg As String = "Tên dịch vụ: " & sServiceName & Environment.NewLine
            Dim sc As New System.ServiceProcess.ServiceController(sServiceName)
            Try
                sStatus = sc.Status.ToString
            Catch ex As System.Exception
                XtraMessageBox.Show("Xuất hiện lỗi" & vbNewLine & ex.Message.ToString & vbNewLine & "Mời thử lại", TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

            msg &= "Trạng thái: " & sStatus
            XtraMessageBox.Show("Thông tin dịch vụ" & vbNewLine & msg, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            XtraMessageBox.Show("Xuất hiện lỗi" & vbNewLine & ex.Message.ToString & vbNewLine & "Mời thử lại", TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a connection string for server aServer. An empty aDatabase is replaced by the
    ''' registry DB_Name. A server ending in "SDF", in any case, is handed to
    ''' ComposeConnectionString with DbPath as the catalog. If SQL_Use is 0, a SQL login is used
    ''' with SQL_User (default "sa") and SQL_Pass passed through DecryptIfNeeded; otherwise
    ''' integrated security is used. Example: server "srv", port 0, SQL_Use 1, DB_Name "X", no
    ''' SQL_Port gives "Integrated security=sspi;Initial Catalog=X;data source=srv;User
    ''' ID=sa;Password=;;port=1433;".
    ''' </summary>
    Public Shared Function ReadConnectionFromRegistry(ByVal aServer As String, ByVal aPort As Integer, ByVal aDatabase As String) As String
        Try
            Dim oReg_key As Microsoft.Win32.RegistryKey
            If (UseMachineHive = True) Then
                oReg_key = Microsoft.Win32.Registry.LocalMachine
            Else
                oReg_key = Microsoft.Win32.Registry.CurrentUser
            End If
            ' The subkey is opened read-only. A missing key returns empty, and denied access
            ' throws, which also ends in empty.
            Using regKey As Microsoft.Win32.RegistryKey = oReg_key.OpenSubKey(CallerVerifier.GetString2(-1144517296) & RegistryPath, False)
                If regKey Is Nothing Then Return String.Empty
                If (aDatabase = String.Empty) Then
                    aDatabase = regKey.GetValue("DB_Name", String.Empty)
                End If
                ' ToUpper makes the test case-insensitive, so "data.sdf" also takes this path. The
                ' returned string skips the port suffix added below.
                If aServer.ToUpper.EndsWith("SDF") Then
                    Return ComposeConnectionString(regKey.GetValue("DbPath", String.Empty), aServer)
                End If

                If regKey.GetValue("SQL_Use", 0) = 0 Then
                    ControlTypeName = "Provider=SQLOLEDB.1;Initial Catalog=" & aDatabase & ";data source=" & aServer _
                                                    & ";User ID=" & regKey.GetValue("SQL_User", "sa") _
                                                    & ";" & "Password=" & DecryptIfNeeded(regKey.GetValue("SQL_Pass", String.Empty)) _
                                                    & ";"
                Else
                    ControlTypeName = "Integrated security=sspi;Initial Catalog=" & aDatabase _
                                                    & ";data source=" & aServer & ";User ID=sa;Password=;"
                End If
                If (aPort = 0) Then
                    ' The registry value is converted to Integer when assigned. A non-numeric
                    ' entry throws, and the outer Catch then returns an empty string.
                    aPort = regKey.GetValue("SQL_Port", "1433")
                End If
                ' The port is added after the trailing semicolon of either branch, and the result
                ' is kept in the shared ControlTypeName.
                ControlTypeName &= ";port=" & aPort.ToString & ";"
                Return ControlTypeName
            End Using
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Like ReadConnectionFromRegistry but with no data source part and no port argument. It
    ''' returns empty unless the UsingSqlEmbeded setting is non-zero. IsUsingDefaultDbServer = True
    ''' forces the integrated-security branch even when SQL_Use is 0. The port always comes from
    ''' SQL_Port, with a default of "49921" instead of 1433.
    ''' </summary>
    Public Shared Function ReadRegistryConnection(ByVal IsUsingDefaultDbServer As Boolean, ByVal aDatabase As String) As String
        Try
            Dim oReg_key As Microsoft.Win32.RegistryKey
            If (UseMachineHive = True) Then
                oReg_key = Microsoft.Win32.Registry.LocalMachine
            Else
                oReg_key = Microsoft.Win32.Registry.CurrentUser
            End If
            Using regKey As Microsoft.Win32.RegistryKey = oReg_key.OpenSubKey(CallerVerifier.GetString2(-1144517296) & RegistryPath, False)
                If regKey Is Nothing Then Return String.Empty
                If (aDatabase = String.Empty) Then
                    aDatabase = regKey.GetValue("DB_Name", String.Empty)
                End If
                ' This gate reads SettingsKey, not the subkey opened above. A missing value counts
                ' as 0 and ends with empty.
                If (SettingsKey.GetValue("UsingSqlEmbeded", 0) = 0) Then Return String.Empty
                If (regKey.GetValue("SQL_Use", 0) = 0 And IsUsingDefaultDbServer = False) Then
                    ControlTypeName = "Provider=SQLOLEDB.1;Initial Catalog=" & aDatabase _
                                                    & ";User ID=" & regKey.GetValue("SQL_User", "sa") _
                                                    & ";" & "Password=" & DecryptIfNeeded(regKey.GetValue("SQL_Pass", String.Empty)) _
                                                    & ";"
                Else
                    ControlTypeName = "Integrated security=sspi;Initial Catalog=" & aDatabase _
                                                    & ";User ID=sa;Password=;"
                End If

                ' SQL_Port is added as stored, with no integer conversion, so a non-numeric value
                ' passes through unchanged.
                ControlTypeName += ";port=" & regKey.GetValue("SQL_Port", "49921") & ";"
                Return ControlTypeName
            End Using
        Catch
            Return String.Empty
        End Try

    End Function
    ''' <summary>
    ''' Tạo chuỗi ket noi
    ''' </summary>
    Public Shared Function ComposeConnectionString(ByVal aDatabase As String, ByVal aServer As String) As String
        Try
            ' The result ends with a tail from CallerVerifier.GetString2, appended unchanged after
            ' the data source. Any exception gives an empty string.
            Return "Integrated security=sspi;Initial Catalog=" & aDatabase _
                                    & ";data source=" & aServer _
                                    & CallerVerifier.GetString2(-1144515599)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Splits the text on eSep and uses fields by position: 0 catalog, 1 server, 2 user, 3
    ''' password, 4 compared with ".\SQLEXPRESS", 5 port, 6 file path. A non-empty field 6 wins and
    ''' must name an existing file. Fewer than seven fields throws an index error and returns empty.
    ''' Example: "DB;srv;u;p;.\SQLEXPRESS;1433;" split on ";" gives "Provider=SQLOLEDB.1;Initial
    ''' Catalog=DB;data source=srv;User ID=u;Password=p;;port=1433;".
    ''' </summary>
    Public Shared Function ParseConnectionParts(ByVal aConnectionString As String, ByVal eSep As String) As String
        Try
            If (aConnectionString.Length > 0) Then
                Dim nRes() As String = aConnectionString.Split(eSep)
                Dim sConn As String
                If (nRes(6).Trim.Length > 0) Then
                    ' A missing file closes the splash screen and shows an alert before returning
                    ' empty, which is the only alert this method raises.
                    If (System.IO.File.Exists(nRes(6)) = False) Then
                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("File {0} không tồn tại. Mời kiểm tra lại", nRes(6)), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return String.Empty
                    End If
                    sConn = "Integrated security=sspi;Initial Catalog=" & nRes(0) _
                                        & ";data source=" & nRes(6) & ";"
                ElseIf nRes(4) = ".\SQLEXPRESS" Then
                    ' The server and login branches both need a non-blank field 1, and return
                    ' empty without an alert otherwise.
                    If nRes(1).Trim.Length = 0 Then Return String.Empty
                    sConn = "Provider=SQLOLEDB.1;Initial Catalog=" & nRes(0) _
                                        & ";data source=" & nRes(1) _
                                        & ";User ID=" & nRes(2) _
                                        & ";Password=" & nRes(3) & ";"
                Else
                    If nRes(1).Trim.Length = 0 Then Return String.Empty
                    sConn = "Integrated security=sspi;Initial Catalog=" & nRes(0) _
                                        & ";data source=" & nRes(1) _
                                        & ";User ID=sa;Password=;"
                End If
                ' The port from field 5 is added in all three branches, including the file-path
                ' one.
                sConn &= ";port=" & nRes(5) & ";"
                Return sConn
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the trimmed seventh ";"-separated field. Empty input returns empty silently. Nothing
    ''' or fewer than seven fields throws, which shows a 10-second timed alert with the input and
    ''' returns empty.
    ''' </summary>
    Public Shared Function ParseFileField(ByVal aConnectionString As String) As String
        Try
            If (aConnectionString.Length > 0) Then
                Dim nRes() As String = aConnectionString.Split(";"c)
                If nRes(6).Trim.Length > 0 Then
                    Return nRes(6).Trim
                Else
                    Return String.Empty
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kết nối lỗi dữ liệu" & vbNewLine & ex.Message.ToString & vbNewLine & aConnectionString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the third ";"-separated field, trimmed, with "data source=" removed. For strings
    ''' built here, such as "Integrated security=sspi;Initial Catalog=X;data source=srv;...", that
    ''' gives "srv". Replace is case-sensitive, so "Data Source=" would be left in.
    ''' </summary>
    Public Shared Function ParseTitleField(ByVal aConnectionString As String) As String
        Try
            If (aConnectionString.Length > 0) Then
                Dim nRes() As String = aConnectionString.Split(";"c)
                If nRes(2).Trim.Length > 0 Then
                    Return nRes(2).Trim.Replace("data source=", String.Empty)
                Else
                    Return String.Empty
                End If
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kết nối lỗi Server" & vbNewLine & ex.Message.ToString & vbNewLine & aConnectionString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Compares the running version with the one stored under "KT1_Server". If that value does not
    ''' parse or the running version is newer, it runs a statement carrying the current version
    ''' through ExecuteNonQueryTransaction with a 30-second timeout. If the running version is
    ''' older, it offers an upgrade. Equal versions do nothing, and every exception is swallowed.
    ''' </summary>
    Public Shared Sub CheckForUpdates()
        Try
            Dim sNewM As String = QueryScalarString("KT1_Server")
            Dim vNew As Version = Nothing
            ' TryParse leaves vNew as Nothing when the text is not a version, for example when it
            ' is empty.
            Version.TryParse(sNewM, vNew)
            ' OrElse stops the comparison from running against Nothing.
            If vNew Is Nothing OrElse My.Application.Info.Version > vNew Then
                ControlTypeName = CallerVerifier.GetString2(-1144515770) & My.Application.Info.Version.ToString & ")"
                ExecuteNonQueryTransaction(ControlTypeName, String.Empty, 0, 30)
            ElseIf My.Application.Info.Version < vNew Then
                ' The Yes/No/Cancel box has No as its default button, so only an explicit Yes
                ' starts the upgrade.
                If MsgBox(String.Format("Phiên bản {0} đã có để nâng cấp" & vbNewLine & " từ phiên bản hiện tại: {1}" & vbNewLine & "Bạn có muốn nâng cấp", sNewM, My.Application.Info.Version.ToString), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, TranslationModule.Translate("Yêu cầu")) = MsgBoxResult.Yes Then
                    ' After the upgrade process starts, End stops the application at once, without
                    ' the usual form closing events.
                    Process.Start(CallerVerifier.GetString2(-1144131564), QueryScalarString("MSG_CUR_UPDATE") & CallerVerifier.GetString2(-1144515194))
                    End
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


#Region "Function SQL"

    ''' <summary>
    ''' Points BackupConnection at ConnectionString2 and reopens it. ActiveConnectionString changes
    ''' only after the open succeeds. Failures are ignored, so the old value stays when the open
    ''' fails.
    ''' </summary>
    Public Shared Sub ReopenConnection()
        Try
            ' The connection must be closed first, because ConnectionString cannot be changed
            ' while it is open.
            If (BackupConnection.State = ConnectionState.Open) Then
                BackupConnection.Close()
            End If
            BackupConnection.ConnectionString = ConnectionString2
            BackupConnection.Open()
            ActiveConnectionString = ConnectionString2
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Tao mot DataReader tu SQL 
    ''' </summary>
    Public Shared Function ExecuteQueryReader(aConStr As String, ByVal aCommand As String, ByVal IsAlertErrorMsg As Boolean) As System.Data.SqlClient.SqlDataReader
        ' Controls are disabled through DataAccess2 during the call and re-enabled in Finally, on
        ' both success and failure. That happens when the reader is returned, not when it has been
        ' read. A failure closes the connection, shows the SQL text if asked, and returns Nothing,
        ' so callers must check for Nothing.
        Dim oConn As System.Data.SqlClient.SqlConnection = Nothing
        Try
            DataAccess2.SetControlsEnabled(False)
            ' mo ket noi
            oConn = New System.Data.SqlClient.SqlConnection(aConStr)
            ' Tao mot Command
            Dim cmd As New System.Data.SqlClient.SqlCommand(aCommand, oConn)
            ' tra ve kieu datareader
            cmd.Connection.Open()
            ' CloseConnection ties the connection to the reader, so closing the reader is the only
            ' way this connection gets closed.
            ExecuteQueryReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Return ExecuteQueryReader
        Catch ex As Exception
            ' oConn is still Nothing when the constructor itself threw, for example on a malformed
            ' connection string.
            If oConn IsNot Nothing Then oConn.Close()
            If (IsAlertErrorMsg = True) Then
                XtraMessageBox.Show("Lỗi SQL" & vbNewLine & ex.Message.ToString & vbNewLine & aCommand, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return Nothing
        Finally
            DataAccess2.SetControlsEnabled(True)
        End Try
    End Function
    ''' <summary>
    ''' Runs a stored procedure with a 15-second timeout and returns its reader, which closes its
    ''' connection when the reader is closed. Unlike ExecuteQueryReader it does not toggle controls,
    ''' and it always shows an alert on failure. A SqlParameter already held by another command's
    ''' collection is rejected, so each call needs fresh parameter objects.
    ''' </summary>
    Public Shared Function ExecuteProcedureReader(aConStr As String, ByVal aStoreProcedureName As String, ByVal slParamenter As List(Of System.Data.SqlClient.SqlParameter)) As System.Data.SqlClient.SqlDataReader
        Dim oConn As System.Data.SqlClient.SqlConnection = Nothing
        Try
            ' mo ket noi
            oConn = New System.Data.SqlClient.SqlConnection(aConStr)
            ' Tao mot Command
            Dim cmd As New System.Data.SqlClient.SqlCommand
            cmd.CommandText = aStoreProcedureName
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = oConn
            cmd.CommandTimeout = 15
            cmd.Connection.Open()
            Dim idx As Integer
            If Not slParamenter Is Nothing Then
                With cmd.Parameters
                    .Clear()
                    For idx = 0 To slParamenter.Count - 1
                        .Add(slParamenter(idx))
                    Next
                End With
            End If
            ' tra ve kieu datareader
            Dim or_datareader As System.Data.SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ExecuteProcedureReader = or_datareader
            Return ExecuteProcedureReader
        Catch ex As Exception
            If oConn IsNot Nothing Then oConn.Close()
            XtraMessageBox.Show("Lỗi lưu trữ" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Same contract as ExecuteProcedureReader: 15-second timeout, reader closing its connection,
    ''' alert and Nothing on failure. It also disables controls during the call and re-enables them
    ''' in Finally.
    ''' </summary>
    Public Shared Function ExecuteStoredProcedure(ByVal aConStr As String, ByVal aStoreProcedureName As String, ByVal slParamenter As List(Of SqlClient.SqlParameter)) As System.Data.SqlClient.SqlDataReader
        Dim oConn As System.Data.SqlClient.SqlConnection = Nothing
        Try
            DataAccess2.SetControlsEnabled(False)
            Dim or_datareader As System.Data.SqlClient.SqlDataReader
            oConn = New System.Data.SqlClient.SqlConnection(aConStr)
            oConn.Open()
            ' Tao mot Command
            Dim cmd As New System.Data.SqlClient.SqlCommand
            cmd.Connection = oConn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = aStoreProcedureName
            cmd.CommandTimeout = 15
            ' tra ve kieu datareader
            If Not slParamenter Is Nothing Then
                For Each parameter As System.Data.SqlClient.SqlParameter In slParamenter
                    cmd.Parameters.Add(parameter)
                Next
            End If
            or_datareader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Return or_datareader
        Catch ex As Exception
            If oConn IsNot Nothing Then oConn.Close()
            XtraMessageBox.Show("Lỗi lưu trữ" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        Finally
            DataAccess2.SetControlsEnabled(True)
        End Try
    End Function
    ''' <summary>
    ''' The name is given as command text with the default CommandType of Text, and the connection
    ''' stays closed. Fill on this adapter opens the connection and closes it again.
    ''' </summary>
    Public Shared Function CreateDataAdapter(ByVal aConString As String, ByVal aStoreProcedureName As String) As System.Data.SqlClient.SqlDataAdapter
        Dim aCon As New System.Data.SqlClient.SqlConnection(aConString)
        Dim da As New System.Data.SqlClient.SqlDataAdapter(aStoreProcedureName, aCon)
        Return da
    End Function

    ''' <summary>
    ''' Uses the shared CommandConnection and closes it afterwards even if it was open on entry.
    ''' Convert.ToString turns a DBNull or no-row result into an empty string. Only SqlException is
    ''' caught and shown. Other exceptions still pass the Finally and reach the caller.
    ''' </summary>
    Public Shared Function ExecuteScalarString(ByVal aCommand As String) As String
        Dim cmd As New SqlClient.SqlCommand(aCommand, CommandConnection)
        ExecuteScalarString = String.Empty
        Try
            If (cmd.Connection.State = ConnectionState.Closed) Then
                cmd.Connection.Open()
            End If
            ExecuteScalarString = Convert.ToString(cmd.ExecuteScalar())
            cmd.Connection.Close()
        Catch ex As System.Data.SqlClient.SqlException
            XtraMessageBox.Show("Lỗi lấy dữ liệu SQL" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If (cmd.Connection.State <> ConnectionState.Closed) Then
                cmd.Connection.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' DBNull gives 0, and so does a query with no rows, because Convert.ToSingle(Nothing) is 0. A
    ''' value that cannot be converted throws past the SqlException handler to the caller.
    ''' </summary>
    Public Shared Function ExecuteScalarFloat(ByVal aCommand As String) As Single
        Dim cmd As New SqlClient.SqlCommand(aCommand, CommandConnection)

        ExecuteScalarFloat = 0
        Try
            If (cmd.Connection.State = ConnectionState.Closed) Then
                cmd.Connection.Open()
            End If
            Dim aget As Object = cmd.ExecuteScalar
            If (aget Is DBNull.Value) Then
                ExecuteScalarFloat = 0
            Else
                ExecuteScalarFloat = Convert.ToSingle(aget)
            End If
            cmd.Connection.Close()
        Catch ex As System.Data.SqlClient.SqlException
            XtraMessageBox.Show("Lỗi lấy dữ liệu SQL" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If (cmd.Connection.State <> ConnectionState.Closed) Then cmd.Connection.Close()
        End Try
        ExecuteScalarFloat = ExecuteScalarFloat
    End Function
    ''' <summary>
    ''' Same as ExecuteScalarFloat but with Decimal: DBNull and no rows both give 0, and only
    ''' SqlException is caught.
    ''' </summary>
    Public Shared Function ExecuteScalarDecimal(ByVal aCommand As String) As Decimal
        Dim cmd As New SqlClient.SqlCommand(aCommand, CommandConnection)

        ExecuteScalarDecimal = 0
        Try
            If (cmd.Connection.State = ConnectionState.Closed) Then
                cmd.Connection.Open()
            End If
            Dim aget As Object = cmd.ExecuteScalar
            If (aget Is DBNull.Value) Then
                ExecuteScalarDecimal = 0
            Else
                ExecuteScalarDecimal = Convert.ToDecimal(aget)
            End If
            cmd.Connection.Close()
        Catch ex As System.Data.SqlClient.SqlException
            XtraMessageBox.Show("Lỗi lấy dữ liệu SQL" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If (cmd.Connection.State <> ConnectionState.Closed) Then cmd.Connection.Close()
        End Try
        ExecuteScalarDecimal = ExecuteScalarDecimal
    End Function
    ''' <summary>
    ''' Sets the timeout before running. A value of 0 lets the command wait with no limit.
    ''' Convert.ToInt32 rounds a decimal result to the nearest even number, so 2.5 gives 2 and 3.5
    ''' gives 4. A SqlException shows an alert and returns 0.
    ''' </summary>
    Public Shared Function ExecuteScalarInt(ByVal aCommand As String, ByVal mi_TimeOutSecond As Integer) As Integer
        Dim cmd As New SqlClient.SqlCommand(aCommand, CommandConnection)
        Try
            If (cmd.Connection.State = ConnectionState.Closed) Then
                cmd.Connection.Open()
            End If
            cmd.CommandTimeout = mi_TimeOutSecond
            Dim aget As Object = cmd.ExecuteScalar
            If (aget Is DBNull.Value) Then
                ExecuteScalarInt = 0
            Else
                ExecuteScalarInt = Convert.ToInt32(aget)
            End If
            cmd.Connection.Close()
        Catch ex As System.Data.SqlClient.SqlException
            XtraMessageBox.Show("Lỗi lấy dữ liệu SQL" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ExecuteScalarInt = 0
        Finally
            If (cmd.Connection.State <> ConnectionState.Closed) Then cmd.Connection.Close()
        End Try
        ExecuteScalarInt = ExecuteScalarInt
    End Function

    ''' <summary>
    ''' Get ket qua Scalar chkevalue
    ''' </summary>
    Public Shared Function ExecuteScalarFlag(ByVal aCommand As String) As Integer
        Dim cmd As New SqlClient.SqlCommand(aCommand, CommandConnection)
        Dim vBool As Boolean = False
        ExecuteScalarFlag = 0
        Try
            If (cmd.Connection.State = ConnectionState.Closed) Then
                cmd.Connection.Open()
            End If
            vBool = Convert.ToBoolean(cmd.ExecuteScalar)
            cmd.Connection.Close()
            ExecuteScalarFlag = CInt(vBool)
        Catch ex As System.Data.SqlClient.SqlException
            XtraMessageBox.Show("Lỗi lấy dữ liệu SQL" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If (cmd.Connection.State <> ConnectionState.Closed) Then
                cmd.Connection.Close()
            End If
        End Try
        ExecuteScalarFlag = ExecuteScalarFlag
    End Function

    ''' <summary>
    ''' Returns the raw scalar. No rows gives Nothing, a NULL value gives DBNull, and a caught
    ''' SqlException leaves the starting DBNull, so callers cannot tell a NULL value from a failure.
    ''' </summary>
    Public Shared Function ExecuteScalarObject(ByVal aCommand As String) As Object
        Dim cmd As New SqlClient.SqlCommand(aCommand, CommandConnection)
        ExecuteScalarObject = DBNull.Value
        Try
            If (cmd.Connection.State = ConnectionState.Closed) Then
                cmd.Connection.Open()
            End If
            ExecuteScalarObject = cmd.ExecuteScalar
            cmd.Connection.Close()
        Catch ex As System.Data.SqlClient.SqlException
            XtraMessageBox.Show("Lỗi lấy dữ liệu SQL" & vbNewLine & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If (cmd.Connection.State <> ConnectionState.Closed) Then
                cmd.Connection.Close()
            End If
        End Try
    End Function
#End Region


End Class
