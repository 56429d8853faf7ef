' Fills an about and status window when it loads. It shows application details, the license serial
' and the edition. Then it shows either a license-only status, when a sentinel setting matches, or
' a synchronization status built from a history table and a decrypted stored date. When a
' connection test passes and a key-table flag query returns -1, stored procedures fill account
' labels and the local key table is rebuilt whenever it differs from the account list. Deployment
' level, folder and account type are then read through output parameters into form fields. The
' feedback button reads those fields later, so it only works after the load has reached the
' profile procedure.
Imports AlnoLin
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports System.Security
Imports System.ServiceProcess

Public NotInheritable Class AboutForm2
    ''' <summary>
    ''' Set by the profile procedure, then overwritten by the second procedure's level output when
    ''' that is not null; it is reused in the feedback text.
    ''' </summary>
    Private v_Acc_Deploy_Level As String = String.Empty
    ''' <summary>
    ''' Stays empty unless the profile procedure returns it. While it is empty the feedback button
    ''' refuses to send, and otherwise it goes to SendMail as the third argument.
    ''' </summary>
    Private strAccount_Type As String = String.Empty
    Private vDir_App_File As String = String.Empty

    ''' <summary>
    ''' Everything runs inside one Try, so the first exception skips all later steps and shows a
    ''' message. The Finally block still sets the caption, translates the form and closes the wait
    ''' form.
    ''' </summary>
    Private Sub AboutForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The wait form is opened before any database work and is closed only in the Finally
            ' block at the end of this handler.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' When DefaultTitle is 2, the link texts and the three pictures are replaced with
            ' alternate content.
            If MainMenuHelper.DefaultTitle = 2 Then
                WebsiteLink.Text = "www.partner.example"
                EmailLink.Text = "http://www.partner.example/kmeapi/callapi.php"
                LogoPicture.Image = ImageResources.GetBitmap57()
                BannerPicture.Image = ImageResources.GetBitmap57()
                SplashPicture.Image = ImageResources.GetBitmap57()
            End If
            TitleLabel.Text = DataAccess.RegistryRootName
            CopyrightLabel.Text = My.Application.Info.Copyright
            SubtitleLabel.Text = DataAccess.RegistryValueName
            Me.DescriptionMemo.Text = My.Application.Info.Description
            FilterValueLabel.Text = AppHelper.SelectedFilter
            ServerNameTextBox.Text = FormLauncher.ServerName
            WarningLabel.Text = LicenseManager.Edition.ToString
            ' The serial is read once and reused as the key in the sync-history, API-key and
            ' profile lookups below.
            Dim dbbased As String = LicenseManager.ReadLicenseSerial()
            DateValueLabel.Text = dbbased
            ' When the sentinel matches, no database queries run here, feedback is disabled, and
            ' the status only tells an empty serial apart from a present one.
            If MainMenuHelper.SentinelValue = 657893 Then
                FeedbackButton.Enabled = False
                If dbbased.Length = 0 Then
                    StatusLabel.Text = TranslationModule.Translate("Version")
                Else
                    StatusLabel.Text = TranslationModule.Translate("Licensed Version")
                End If
                DetailsMemo.Text = LicenseManager.ActivationCode
            Else
                Dim V_Last_ID As DateTime
                ' Single quotes in the serial are doubled so it stays one SQL string literal
                ' inside the IN list.
                V_Last_ID = CDate(DataAccess.ExecuteScalarObject("SELECT Sm_Acc_ID_N_End FROM Sm_Acc_DataSyncHistory WHERE Sm_Acc_Acc_Key IN ('" & Replace(dbbased, "'", "''") & "')"))
                Dim V_Last_Data As String
                ' The query text is parked in the shared ControlTypeName, which the feedback
                ' button later overwrites with the mail body.
                DataAccess.ControlTypeName = "Select Sm_Acc_ID_N_End from Sm_Acc_DataSyncHistory"
                Dim Last_Data_Success_S As String = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, "Sm_Acc_ID_N_End", True)
                ' The stored value is encrypted. It is decrypted with the machine and user keys
                ' plus the default salt, iteration count, IV and key size, then parsed as a date
                ' and shown as year/month/day hour:minute:second.
                If Last_Data_Success_S.Length > 0 Then
                    Dim vsserver As String = LicenseManager.ReadMachineKey()
                    Dim muser As String = LicenseManager.ReadUserKey()
                    Last_Data_Success_S = AesCrypto.Decrypt(Last_Data_Success_S, vsserver, muser, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    Dim qpdate As DateTime = LicenseManager.ParseExpiryDate(Last_Data_Success_S)
                    V_Last_Data = Format(qpdate, "yyyy/MM/dd HH:mm:ss")
                Else
                    V_Last_Data = String.Empty
                End If
                ' In VB, comparing a DateTime to Nothing tests for the default DateTime, so a
                ' default result gives the shorter message without an installation date.
                If V_Last_ID = Nothing Then
                    StatusLabel.Text = TranslationModule.Translate("No database") & vbCrLf & IIf(FormLauncher.IsReady, TranslationModule.Translate("Synchronization"), TranslationModule.Translate("Installation")) _
                                       & vbCrLf & TranslationModule.Translate("Last synchronization: ") & V_Last_Data
                Else
                    ' V_Last_ID is concatenated as a date, so it is converted to text with the
                    ' current culture's format.
                    StatusLabel.Text = TranslationModule.Translate("No database") & vbCrLf & IIf(FormLauncher.IsReady, TranslationModule.Translate("Synchronization"), TranslationModule.Translate("Installation")) & vbCrLf & TranslationModule.Translate("Last installation date: ") & V_Last_ID & vbLf & TranslationModule.Translate("Last data synchronization: ") & V_Last_Data
                End If
                DetailsMemo.Text = LicenseManager.BuildStatusReport()
            End If
            UserCountCaptionLabel.Text = String.Format("Version : {0}", My.Application.Info.Version.ToString)
            ServerInfoLabel.Text = DataAccess2.GetStringByLookup("Sm_Acc_Show_SMS")
            Dim Finger_ID As String = LicenseManager.ReadSecondarySerial()
            Dim cserch As String = DataAccess.ExecuteScalarString("SELECT Sm_Acc_APIKey_App FROM Sm_Acc_APIKey WHERE Sm_Acc_Acc_Key IN ('" & Replace(dbbased, "'", "''") & "')")
            KeyStatusPicture.Visible = True
            ' The app key stored for this serial is compared as a plain string with the secondary
            ' serial, and the result picks one of two status images.
            If cserch = Finger_ID Then
                Me.KeyStatusPicture.Image = ImageResources.GetBitmap1143()
            Else
                Me.KeyStatusPicture.Image = ImageResources.GetBitmap233()
            End If
            ' The click handler is called directly to fill the user-count label on load; it
            ' ignores its arguments, so Nothing is passed for both.
            RefreshButton_Click(Nothing, Nothing)
            ' The share and refresh buttons only stay visible when IsDirty is set.
            If Not DataAccess.IsDirty Then
                ShareButton.Visible = False
                RefreshButton.Visible = False
                StatusPicture.Image = ImageResources.GetBitmap153()
            Else
                StatusPicture.Image = ImageResources.GetBitmap03()
            End If
            ' The account queries below run only when the connection test passes and the flag
            ' query returns -1.
            If DataAccess.TestActiveConnection(False) Then
                If DataAccess.ExecuteScalarFlag("Select Sm_Acc_Acc_Code from Sm_Acc_Solbetor_key") = -1 Then
                    Dim parameters As New List(Of SqlParameter)
                    Dim parameter As New SqlParameter
                    parameter.ParameterName = "@Acc_ID_Donator"
                    parameter.DbType = DbType.String
                    ' Convert.ToInt16 sits outside the inner Try, so a DefaultTitle above 32767
                    ' throws into the outer Catch and skips every remaining step.
                    parameter.Value = Convert.ToInt16(MainMenuHelper.DefaultTitle)
                    parameters.Add(parameter)
                    Dim dt_as As SqlDataReader = Nothing
                    Try
                        dt_as = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), "Sm_Acc_AddlSoftware", parameters)
                        If dt_as.HasRows Then
                            dt_as.Read()
                            ' The reader is closed and cleared here, so the Finally block does not
                            ' close it a second time.
                            AccountKeyLabel.Text = dt_as("Sm_Acc_Acc_Key")
                            dt_as.Close()
                            dt_as = Nothing
                        End If
                    Catch
                    Finally
                        ' The Finally block closes the reader on the no-rows and exception paths.
                        ' The empty Catch lets the next query run even if this one fails.
                        If dt_as IsNot Nothing Then
                            dt_as.Close()
                            dt_as = Nothing
                        End If
                    End Try
                    Dim parameters5 As New List(Of SqlParameter)
                    Dim parameter5 As New SqlParameter
                    parameter5.ParameterName = "@Acc_ID_Donator"
                    parameter5.DbType = DbType.String
                    parameter5.Value = Convert.ToInt16(MainMenuHelper.DefaultTitle)
                    parameters5.Add(parameter5)
                    Try
                        ' The shared CurrentReader is used here, so it is cleared afterwards to
                        ' leave no open reader for other code.
                        DataAccess.CurrentReader = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), "Sm_Acc_Solbetor_key", parameters5)
                        If DataAccess.CurrentReader.HasRows Then
                            DataAccess.CurrentReader.Read()
                            SecondQueryLabel.Text = DataAccess.CurrentReader("Sm_Acc_Acc_Code")
                            DataAccess.CurrentReader.Close()
                            DataAccess.CurrentReader = Nothing
                        End If
                    Catch
                    Finally
                        If DataAccess.CurrentReader IsNot Nothing Then
                            DataAccess.CurrentReader.Close()
                            DataAccess.CurrentReader = Nothing
                        End If
                    End Try
                    Try
                        Dim params As New List(Of SqlParameter)
                        Dim param As New SqlParameter
                        param.ParameterName = "@CU_ID_Code"
                        param.DbType = DbType.Double
                        param.Value = (MainMenuHelper.DefaultTitle)
                        params.Add(param)
                        Dim reader_bs As DataTable = DataAccess.LoadDataTable("select Sm_Acc_Acc_Key,Sm_Acc_Acc_Deploy_Level,Sm_Acc_Acc_Account_Type from Sm_Acc_Acc where Sm_Acc_Acc_ID_Code = @CU_ID_Code", params, "SMS_Solbetor", String.Empty, 10)
                        Dim dt_bs As DataTable = DataAccess2.FillDataTableWithFallback("Select Sm_Acc_Acc_Key from Sm_Acc_Solbetor_key", "Sm_Acc_Solbetor_key")
                        ' When the account rows differ from the local key table, the local table
                        ' is replaced from the account rows; any failure is swallowed.
                        If SqlClauseBuilder.AreTablesEqual(reader_bs, dt_bs) = False Then
                            RefreshKeyTable(reader_bs)
                        End If
                    Catch
                    End Try
                    ' The profile procedures run only when a serial exists; its parameter is
                    ' declared as seven characters long.
                    If dbbased.Length > 0 Then
                        DateValueLabel.Text = dbbased
                        ' The shared CommandConnection is reopened so the command below has a
                        ' usable connection.
                        DataAccess.ReopenConnection(DataAccess.CommandConnection)
                        Dim command As SqlCommand = New SqlCommand("coekh_organization_SMS_Solbetor_key_Profile", DataAccess.CommandConnection)
                        command.CommandType = CommandType.StoredProcedure
                        command.Parameters.Add("@Sm_Acc_Key", SqlDbType.VarChar, 7)
                        command.Parameters("@Sm_Acc_Key").Value = dbbased
                        command.Parameters.Add("@Sm_Acc_Deploy_Level", SqlDbType.VarChar, 6)
                        command.Parameters("@Sm_Acc_Deploy_Level").Direction = ParameterDirection.Output
                        command.Parameters.Add("@Sm_Acc_Dir_App_File", SqlDbType.VarChar, 50)
                        command.Parameters("@Sm_Acc_Dir_App_File").Direction = ParameterDirection.Output
                        command.Parameters.Add("@Sm_Acc_Account_Type", SqlDbType.VarChar, 50)
                        command.Parameters("@Sm_Acc_Account_Type").Direction = ParameterDirection.Output
                        command.ExecuteNonQuery()
                        Try
                            ' A DBNull output leaves the field at its previous value. If any read
                            ' fails, the labels fall back to empty text and a fixed title.
                            If Not command.Parameters("@Sm_Acc_Deploy_Level").Value Is System.DBNull.Value Then
                                v_Acc_Deploy_Level = command.Parameters("@Sm_Acc_Deploy_Level").Value
                            End If
                            If Not command.Parameters("@Sm_Acc_Dir_App_File").Value Is System.DBNull.Value Then
                                vDir_App_File = command.Parameters("@Sm_Acc_Dir_App_File").Value
                            End If
                            If Not command.Parameters("@Sm_Acc_Account_Type").Value Is System.DBNull.Value Then
                                strAccount_Type = command.Parameters("@Sm_Acc_Account_Type").Value
                            End If
                            Me.LogFileLabel.Text = v_Acc_Deploy_Level
                            Me.HostValueLabel.Text = vDir_App_File
                        Catch
                            Me.LogFileLabel.Text = String.Empty
                            Me.HostValueLabel.Text = "No title"
                        End Try
                        ' The same command object is reused after clearing its parameters.
                        ' Non-null outputs overwrite the level and folder fields, so the feedback
                        ' text uses these newer values.
                        command.CommandText = "coekh_Sm_Acc_Acc_APIKey_Code_Acc_Code"
                        command.CommandType = CommandType.StoredProcedure
                        command.Parameters.Clear()
                        command.Parameters.Add("@Sm_Acc_Key", SqlDbType.VarChar, 7)
                        command.Parameters("@Sm_Acc_Key").Value = dbbased
                        command.Parameters.Add("@Sm_Acc_APIKey_Level", SqlDbType.VarChar, 6)
                        command.Parameters("@Sm_Acc_APIKey_Level").Direction = ParameterDirection.Output
                        command.Parameters.Add("@Sm_Acc_Dir_App_File", SqlDbType.VarChar, 50)
                        command.Parameters("@Sm_Acc_Dir_App_File").Direction = ParameterDirection.Output
                        command.ExecuteNonQuery()
                        If Not command.Parameters("@Sm_Acc_APIKey_Level").Value Is System.DBNull.Value Then
                            v_Acc_Deploy_Level = command.Parameters("@Sm_Acc_APIKey_Level").Value
                        End If
                        If Not command.Parameters("@Sm_Acc_Dir_App_File").Value Is System.DBNull.Value Then
                            vDir_App_File = command.Parameters("@Sm_Acc_Dir_App_File").Value
                        End If
                        Me.MachineLabel.Text = v_Acc_Deploy_Level
                        Me.HostNameLabel.Text = vDir_App_File
                        command = Nothing
                    End If

                End If
            End If
            Me.LogGridView.OptionsView.ColumnAutoWidth = True
            Me.LogGridView.OptionsView.ShowColumnHeaders = False
            ' Columns are aliased to ID and Matching; headers are hidden above, so only the values
            ' show.
            LogGrid.DataSource = (DataAccess2.FillDataTableWithFallback("Select Sm_Acc_Acc_Key as ID,Sm_Acc_Acc_Code as Matching from Sm_Acc_Solbetor_key", "Sm_Acc_Solbetor_key"))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The caption copies the date label, which holds the serial, and this runs even after
            ' an error.
            CaptionLabel.Text = DateValueLabel.Text
            ' Translation runs last so every text set above, including the error path, is
            ' translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one script that deletes every key row and then inserts one row per source row from
    ''' that row's first column. An empty source leaves only the delete. Failures are swallowed so
    ''' the load continues.
    ''' </summary>
    Private Sub RefreshKeyTable(ByVal Change_Data_PrepaerList As DataTable)
        Try
            Dim lista_Solbetor_keynnn As New List(Of String)
            lista_Solbetor_keynnn.Add("Delete from Sm_Acc_Solbetor_key")
            For Each rowkkkt As DataRow In Change_Data_PrepaerList.Rows
                ' Doubling single quotes keeps each key a single SQL literal.
                lista_Solbetor_keynnn.Add("INSERT INTO Sm_Acc_Solbetor_key (Sm_Acc_Acc_Key) VALUES ('" & Replace(Convert.ToString(rowkkkt(0)), "'", "''") & "')")
            Next
            DataAccess2.RunScriptsWithProgressAndSql(Me, lista_Solbetor_keynnn, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty)
        Catch
        End Try
    End Sub

    Private Sub HiddenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenButton.Click
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        ' The license tier and the level caption are shown only when IsDirty is set; otherwise
        ' only the allowed level is shown.
        If DataAccess.IsDirty Then
            Me.UserCountLabel.Text = CStr(LicenseManager.GetLicenseTier()) & " | " & TranslationModule.Translate("Level") & " | " & LicenseManager.AllowedLevel.ToString
        Else
            Me.UserCountLabel.Text = LicenseManager.AllowedLevel.ToString
        End If
    End Sub

    Private Sub ShareButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShareButton.Click
        DataAccess.ShowColumnReport()
    End Sub

    ''' <summary>
    ''' Sending needs the account type that was filled during load; without it the user is told to
    ''' check the code and nothing is sent.
    ''' </summary>
    Private Sub FeedbackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackButton.Click
        Try
            If strAccount_Type = String.Empty Then
                XtraMessageBox.Show("Check the index code")
                Exit Sub
            End If
            Dim ft As String = LicenseManager.ReadLicenseSerial()
            Dim bodypir As String = "Serial: " & ft & vbLf & Me.HostNameLabel.Text
            ' Cancelling the input box yields an empty string, which becomes "There are no
            ' comments" below.
            Dim kimepir As String = InputBox("Enter your message", "Sender", String.Empty, 300, 300)
            Dim vsubj As String = "<br>"
            ' The body is built in the shared ControlTypeName. It holds date and serial, machine
            ' labels, the status text, a 50-dash rule, level and folder, then the comments. Each
            ' part ends in a <br> tag, and the comments end in two.
            DataAccess.ControlTypeName = "Date: " & Now.ToString & " - Serial: " & ft & ";" & vsubj
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & "Machine: " & Me.MachineLabel.Text & " / " & Me.HostNameLabel.Text & vsubj
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & Me.StatusLabel.Text & vsubj
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & New String("-"c, 50) & vsubj
            DataAccess.ControlTypeName = DataAccess.ControlTypeName & "Level: " & v_Acc_Deploy_Level & " / " & vDir_App_File & vsubj
            DataAccess.ControlTypeName += ("Comments: " & IIf(kimepir = String.Empty, "There are no comments", kimepir) & vsubj & vsubj)
            DataAccess.ControlTypeName = ReportHelper.InsertSuffixBeforeExtension(DataAccess.ControlTypeName, DataAccess.ControlTypeName)
            ' The finished text is passed as three separate arguments, with the serial and host
            ' label as the short body.
            MailSender.SendMail(String.Empty, String.Empty, strAccount_Type, String.Empty, String.Empty, bodypir, DataAccess.ControlTypeName, DataAccess.ControlTypeName, DataAccess.ControlTypeName, True, String.Empty, 0, True, True, True, Nothing)
        Catch ex As Exception
            ' Any failure while building or sending is shown as a timed alert instead of a message
            ' box.
            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderButton.Click
        ' The application's startup folder is handed to RunAsAdministrator.
        AppHelper.RunAsAdministrator(System.Windows.Forms.Application.StartupPath)
    End Sub

End Class
