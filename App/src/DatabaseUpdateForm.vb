' Attaches a copy of an .mdf database file to SQL Server as a new database, then runs a batch of
' settings entries against it. On load, the fields are filled from DataAccess.SettingsKey. The
' target name is assembled from three parts. On confirmation, the source file is copied to the
' output folder and attached with CREATE DATABASE ... FOR ATTACH, and the entry list goes to
' DataAccess.ExecuteBatchInTransaction. Every connection string is built here and also written
' into the shared DataAccess.ControlTypeName, which other steps overwrite in turn.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient

Public Class DatabaseUpdateForm

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub Inicio(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Feature 191 under "Setup" must be allowed, or the form shows the denial message and
            ' closes.
            If MainMenuHelper.IsFeatureAllowed(191, "Setup") = False Then
                XtraMessageBox.Show(TranslationModule.Translate(" Usuario sin permiso [ ") & 191 & " ] " & AppHelper.AppInfo, TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' When both conditions hold, the form closes with its own denial message.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "ver" Then
                XtraMessageBox.Show(TranslationModule.Translate(" Usuario sin permiso [ Ver ] "), TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Without a stored database name, only the message is shown and every field keeps its
            ' designer value.
            If DataAccess.SettingsKey.GetValue("txt_dbnombre", String.Empty) = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(" Nombre de base de datos expecificada "), TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Part1Text supplies the first segment of the target name built in lblUnionInsert.
                Part1Text.Text = CStr(DataAccess.SettingsKey.GetValue("txt_dbnombre", String.Empty))
                ' The default output folder and source path are both derived from
                ' MainMenuHelper.ServerAddress.
                OutputFile.Text = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "Backup")
                SourceFile.Text = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "mycfg")
                ' The server, user and password fields come from the txt_backupfile, txt_prefijo
                ' and txt_host settings, and the password is passed through
                ' DataAccess.DecryptIfNeeded. The timeout defaults to 10 when no setting is
                ' stored.
                ServerText.Text = CStr(DataAccess.SettingsKey.GetValue("txt_backupfile", String.Empty))
                DatabaseText.Text = CStr(DataAccess.SettingsKey.GetValue("txt_prefijo", String.Empty))
                PasswordText.Text = DataAccess.DecryptIfNeeded(CStr(DataAccess.SettingsKey.GetValue("txt_host", String.Empty)))
                CheckWindowsAuth.Checked = CBool(DataAccess.SettingsKey.GetValue("chk_prodtcp", False))
                TimeoutSpin.Text = CStr(DataAccess.SettingsKey.GetValue("SpinEdit2", 10))
            End If

        Catch x As Exception
            GridHelper.ShowTimedAlert(x.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False at the first failing check, after showing its message: empty title, a non-date
    ''' DateFrom or DateTo, or a missing source file. Any exception also yields False.
    ''' </summary>
    Private Function Validadeposito() As Boolean
        Try
            If TitleText.Text.Trim.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(" Nombre de base de datos "), TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not IsDate(DateFrom.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate(" Debe especificar una carpeta de instalación "), TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not IsDate(DateTo.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate(" Carpeta destino de backups "), TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not System.IO.File.Exists(SourceFile.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate(" El archivo especificado NO existe ") & SourceFile.Text, TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch x As Exception
            XtraMessageBox.Show(x.Message.ToString, TranslationModule.Translate(" inf "), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub RunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunButton.Click

        ' The dialog defaults to Button2 (No), and only Yes proceeds. Validation runs after the
        ' confirmation.
        If XtraMessageBox.Show(TranslationModule.Translate(" ¿Usted esta completamente seguro que has puesto los parametros correctos antes de crear ?"), TranslationModule.Translate(" Pregunta "), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            If Validadeposito() = False Then Exit Sub
            Try
                ' The wait form opened here is closed in Finally, whether the copy, the attach or
                ' the batch fails.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                Dim dir As String
                ' For example, a TargetName of "ventas_2a_x" gives a file named
                ' "ventas_2a_x_nuevodb" in the output folder.
                dir = AppHelper.CombinePathSegments(OutputFile.Text, TargetName.Text & "_nuevodb")

                ' CopyFile without an overwrite argument throws when the destination exists, which
                ' ends the run in the Catch before anything is attached.
                My.Computer.FileSystem.CopyFile(SourceFile.Text, dir)

                ' GetConnectionString has no Initial Catalog, so CREATE DATABASE runs on the
                ' server's default database for the login.
                Using cnn As New SqlConnection(GetConnectionString())
                    Using com As New SqlCommand(String.Empty, cnn)
                        ' Doubling "]" keeps the name inside its brackets, so "a]b" becomes
                        ' [a]]b]. Doubling quotes keeps the path a valid literal, so O'Brien
                        ' becomes 'O''Brien'.
                        com.CommandText = "Create Database [" & TargetName.Text.Replace("]", "]]") & "] ON ( FILENAME = '" & dir.Replace("'", "''") & "' ) FOR ATTACH"

                        cnn.Open()
                        com.ExecuteNonQuery()
                    End Using
                End Using
                GridHelper.ShowWarningNotice(TranslationModule.Translate(" Creando base de datos en el SqLserver "))

                BuildConnectionStringFor(TargetName.Text)

                ' The entries are collected in order and handed over as one batch. With PROV0
                ' included there are 13 entries, and 12 without it.
                Dim dato As New List(Of String)
                dato.Add("<add key='TCPIP'    value='si' />")
                dato.Add("<add key='BDSQL'    value='' />")

                ' FACTVERSION takes FormLauncher.LineCount only when CheckIncludeDetails is
                ' checked; otherwise it is 0.
                If CheckIncludeDetails.Checked Then dato.Add("<add key='FACTVERSION' value='" & FormLauncher.LineCount.ToString & "' />") Else dato.Add("<add key='FACTVERSION' value='0' />")

                dato.Add("<add key='APPNAME'  value='' />")
                dato.Add("<add key='FPOWADM'  value='xadmin' />")
                dato.Add("<add key='FPOWUSR'  value='user' />")
                dato.Add("<add key='FPOION'   value='admin' />")
                ' PROV0 is added only when CheckIncludeExtra is unchecked.
                If CheckIncludeExtra.Checked = False Then dato.Add("<add key='PROV0'   value='' />")
                dato.Add("<add key='PROV1'   value='' />")
                dato.Add("<add key='PROV2'   value='' />")
                dato.Add("<add key='PROV3'   value='' />")
                dato.Add("<add key='PROV4'   value='' />")

                ' FILTRO joins the title filter and both date equalities with AND. The string is
                ' copied into the list on the next line, so later overwrites of ControlTypeName do
                ' not change the entry.
                DataAccess.ControlTypeName = "<add key='FILTRO' value='" & SqlClauseBuilder.FormatTextFilter("Titulo", TitleText) & " AND " & SqlClauseBuilder.FormatDateEquality("DateFrom", DateFrom) & " AND " & SqlClauseBuilder.FormatDateEquality("DateTo", DateTo) & "' />"
                dato.Add(DataAccess.ControlTypeName)

                ' The batch runs against the newly attached database. The restart notice appears
                ' only when the batch reports True.
                If DataAccess.ExecuteBatchInTransaction(Me, dato, 40, BuildConnectionStringFor(TargetName.Text), Nothing, IsolationLevel.Unspecified) = True Then
                    GridHelper.ShowWarningNotice(TranslationModule.Translate(" [IMPORTANTE] LISTO REINICIE "))
                End If

            Catch x As Exception
                GridHelper.ShowTimedAlert(x.Message.ToString, 10000)
            Finally
                SplashScreenManager.CloseForm(False)
            End Try

        End If

    End Sub

    Private Sub BrowseSourceButton_Click(sender As Object, e As EventArgs) Handles BrowseSourceButton.Click
        ' The picker is limited to *.mdf files and starts from the current source path.
        SourceFile.Text = AppHelper.BrowseForFilteredFile("Seleccione el archivo de base de datos", SourceFile.Text, False, "Base de datos (*.mdf)|*.mdf", String.Empty)
    End Sub

    Private Sub BrowseOutputButton_Click(sender As Object, e As EventArgs) Handles BrowseOutputButton.Click
        OutputFile.Text = AppHelper.BrowseForFolder(OutputFile.Text)
    End Sub

    ''' <summary>
    ''' Joins the three parts with underscores. Any exception is swallowed, so TargetName keeps its
    ''' previous text.
    ''' </summary>
    Private Sub lblUnionInsert()
        Try
            TargetName.Text = Part1Text.Text & "_" & Part2Text.Text & "_" & Part3Text.Text
        Catch : End Try
    End Sub

    Private Sub Part2Text_EditValueChanged(sender As Object, e As EventArgs) Handles Part2Text.EditValueChanged
        ' Stripping underscores from parts 2 and 3 keeps the joined separators unambiguous. For
        ' example, "2_a" becomes "2a", and then "ventas_2a_x".
        Part2Text.Text = Part2Text.Text.Replace("_", String.Empty)
        lblUnionInsert()
    End Sub

    Private Sub Part3Text_EditValueChanged(sender As Object, e As EventArgs) Handles Part3Text.EditValueChanged
        Part3Text.Text = Part3Text.Text.Replace("_", String.Empty)
        lblUnionInsert()
    End Sub

    ''' <summary>
    ''' Uses the server-level string with no catalog. Any failure, including an empty string from
    ''' GetConnectionString, shows only the generic no-connection text.
    ''' </summary>
    Private Sub TestConnectionButton_Click(sender As Object, e As EventArgs) Handles TestConnectionButton.Click

        Dim CnnBD As New SqlClient.SqlConnection
        Try

            With CnnBD
                .ConnectionString = GetConnectionString()
                .Open()
                GridHelper.ShowErrorAlert(TranslationModule.Translate(" Conexion exitosa "), 5000)
            End With
        Catch
            GridHelper.ShowTimedAlert(TranslationModule.Translate(" No hay conexión con el servidor "), 10000)
        Finally
            ' Close and Dispose run even when Open fails.
            CnnBD.Close()
            CnnBD.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Uses SQL login fields unless CheckWindowsAuth is checked. For example, server srv, user sa,
    ''' password p and timeout 10 give "Server=srv;User ID=sa;Password=p;Connect Timeout=10;".
    ''' </summary>
    Public Function GetConnectionString() As String
        Try
            If CheckWindowsAuth.Checked = False Then
                DataAccess.ControlTypeName = "Server=" & ServerText.Text & ";User ID=" & DatabaseText.Text & ";Password=" & PasswordText.Text & ";"
            Else
                DataAccess.ControlTypeName = "Server=" & ServerText.Text & ";Trusted_Connection=True;"
            End If
            DataAccess.ControlTypeName &= "Connect Timeout=" & TimeoutSpin.EditValue.ToString & ";"
            Return DataAccess.ControlTypeName
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same as GetConnectionString, with Initial Catalog set to BD.
    ''' </summary>
    Public Function BuildConnectionStringFor(ByVal BD As String) As String
        Try
            If CheckWindowsAuth.Checked = False Then
                DataAccess.ControlTypeName = "Server=" & ServerText.Text & ";Initial Catalog=" & BD & ";User ID=" & DatabaseText.Text & ";Password=" & PasswordText.Text & ";"
            Else
                DataAccess.ControlTypeName = "Server=" & ServerText.Text & ";Initial Catalog=" & BD & ";Trusted_Connection=True;"
            End If
            DataAccess.ControlTypeName &= "Connect Timeout=" & TimeoutSpin.EditValue.ToString & ";"
            Return DataAccess.ControlTypeName
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Passes the server field text to DataAccess.StartService. A True result shows the 5000 ms
    ''' notice; False or an exception shows a 10000 ms alert.
    ''' </summary>
    Private Sub CheckDatabaseButton_Click(sender As Object, e As EventArgs) Handles CheckDatabaseButton.Click
        Try
            If DataAccess.StartService(ServerText.Text, Nothing, True) = True Then
                GridHelper.ShowErrorAlert(TranslationModule.Translate(" Backup Generado ") & "" & ServerText.Text, 5000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate(" Error al genera el backup ") & "" & ServerText.Text, 10000)
            End If
        Catch x As Exception
            GridHelper.ShowTimedAlert(x.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors CheckDatabaseButton_Click, calling DataAccess.StopService instead.
    ''' </summary>
    Private Sub ValidateServerButton_Click(sender As Object, e As EventArgs) Handles ValidateServerButton.Click
        Try
            If DataAccess.StopService(ServerText.Text, Nothing, True) = True Then
                GridHelper.ShowErrorAlert(TranslationModule.Translate(" Backup Restaurado ") & "" & ServerText.Text, 5000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate(" Error al restaurar el backup ") & "" & ServerText.Text, 10000)
            End If
        Catch x As Exception
            GridHelper.ShowTimedAlert(x.Message.ToString, 10000)
        End Try
    End Sub

End Class
