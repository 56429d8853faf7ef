' Sends email over SMTP with MailKit and MimeKit from a Windows Forms application that shows
' DevExpress wait forms, alerts and grid log rows. SendMail first picks an SMTP account: either a
' fixed main server, or a MAILACCOUNT row found by id or by the default id from DataAccess. It
' then fills the recipient lists through AddRecipients, assembles the body and attachments with
' BodyBuilder, and connects using the security mode that convsconn derives from the integer porta.
' SendMailBackground follows the same build-and-send path with fixed main-server settings only.
' PromptAndSend writes the given addresses to text files, asks for a subject and sends those files
' as attachments through SendMail.
Imports System.IO
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports MailKit
Imports MailKit.Net.Smtp
Imports MailKit.Security
Imports MimeKit

''' <summary>
''' Holds only Shared members and no instance state, so every member is called on the type itself.
''' </summary>
Public NotInheritable Class MailSender

    ''' <summary>
    ''' Invio di una mail con i parametri indicati
    ''' </summary>
    ''' <param name="fromAddress">Indirizzo del mittente. Vuoto per lasciare quello dell'account</param>
    ''' <param name="azienda">Nome azienda mittente (è il nome dell'account che verrà visualizzato associato all'indirizzo dal destinatario).
    ''' Si può passare stringa vuota per prendere quello dell'account.
    ''' </param>
    ''' <param name="toAddresses">Indirizzi destinatari</param>
    ''' <param name="ccAddresses">Indirizzi destinatari in CC</param>
    ''' <param name="bccAddresses">Indirizzi destinatari in BCC</param>
    ''' <param name="subject">Oggetto della mail</param>
    ''' <param name="html">Se non vuoto sostituisce il corpo testo della mail</param>
    ''' <param name="body">Corpo della mail, usato anche come corpo html</param>
    ''' <param name="bodyAlt">Non utilizzato</param>
    ''' <param name="mostraesito">Indica di mostrare l'esito dell'invio in un popup</param>
    ''' <param name="allegati">Allegati della mail separati da ; se più di 1</param>
    ''' <param name="aid">Id account da utilizzare per l'invio mail. 0 per prendere quello di default</param>
    ''' <param name="mostraerrori">Indica di mostrare eventuali errori in un popup</param>
    ''' <param name="useMainSmtp">Con aid = 0 indica di usare il server smtp principale</param>
    ''' <param name="useProxy">Con il server smtp principale indica di usare l'account del proxy</param>
    ''' <param name="grv">Se non nullo scrive sulla griglia l'esito dell'invio</param>
    ''' <returns>True se la mail è stata inviata</returns>
    Public Shared Function SendMail(fromAddress As String, azienda As String, toAddresses As String, ccAddresses As String, bccAddresses As String, subject As String, html As String, body As String, bodyAlt As String, mostraesito As Boolean, allegati As String, aid As Integer, mostraerrori As Boolean, useMainSmtp As Boolean, useProxy As Boolean, grv As GridView) As Boolean
        ' porta holds the integer security-mode code that convsconn maps to SecureSocketOptions,
        ' and sslconn holds the TCP port passed to Connect. For example, the main-server branch
        ' sets porta 1 (Auto) and sslconn 587.
        Dim porta, sslconn As Integer
        ' The wait form opens before any check, and the outer Finally closes it on every exit
        ' path. The earlier CloseForm calls only close it sooner so that an alert is not hidden
        ' behind it.
        SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
        Try
            ' And does not short-circuit, so all three strings are read. A Nothing argument throws
            ' here and ends in the outer Catch.
            If toAddresses.Length = 0 And ccAddresses.Length = 0 And bccAddresses.Length = 0 Then
                If mostraesito Then
                    SplashScreenManager.CloseForm(False)
                    GridHelper.ShowTimedAlert("Indirizzo mittente non valido", 10000)
                End If
                Return False
            End If
            Dim Host, Username, Password, FromMail, FromName As String
            Host = String.Empty
            Username = String.Empty
            Password = String.Empty
            FromMail = String.Empty
            FromName = String.Empty
            ' With no account id and useMainSmtp off, the default account id comes from
            ' DataAccess.ExecuteScalarInt("MAILACCOUNTDEFAULT", 30). A result of 0 means no
            ' default is configured, and the method returns False.
            If aid = 0 And useMainSmtp = False Then
                aid = DataAccess.ExecuteScalarInt("MAILACCOUNTDEFAULT", 30)
                If aid = 0 Then
                    If mostraerrori Then
                        SplashScreenManager.CloseForm(False)
                        GridHelper.ShowTimedAlert("Indirizzo mittente non impostato per le mail aziendali", 10000)
                    End If
                    Return False
                End If
            End If
            Try
                ' The main-server path runs only when aid is still 0 and useMainSmtp is on.
                ' useProxy selects one of two fixed accounts, and each password is read from the
                ' settings key, with an empty string when the value is absent.
                If aid = 0 And useMainSmtp = True Then
                    porta = 1
                    sslconn = 587
                    FromName = "Example Mailer"
                    Host = "smtp.mailer.example"

                    If useProxy Then
                        FromMail = "catalogo@mailer.example"
                        Username = "catalogo@mailer.example"
                        Password = CStr(DataAccess.SettingsKey.GetValue("ProxySmtpPassword", String.Empty))
                    Else
                        FromMail = "info@mailer.example"
                        Username = "info@mailer.example"
                        Password = CStr(DataAccess.SettingsKey.GetValue("SmtpPassword", String.Empty))
                    End If
                Else
                    ' aid is an Integer, so only digits are concatenated into the query.
                    ' DataAccess.IsDirty decides whether the row comes through DataAccess or
                    ' through DataAccess2. Both branches read the same columns, and each closes
                    ' its reader in Finally even when a column read throws.
                    Dim lines As String = "SELECT * FROM MAILACCOUNT WHERE MID = " & aid.ToString & " limit 1"
                    If DataAccess.IsDirty Then
                        Dim dtr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, lines, True)
                        Try
                        dtr.Read()
                        FromMail = dtr.Item("MFROMADDRESS")
                        FromName = dtr.Item("MAPPNAME")
                        Host = dtr.Item("MHOST")
                        Username = dtr.Item("MUSERNAME")
                        Password = dtr.Item("MPASSWORD")
                        ' MPORT feeds porta, the security-mode code later given to convsconn.
                        ' MSSL_IMAPBIND feeds sslconn, the port number passed to Connect.
                        porta = dtr.Item("MPORT")
                        Dim abilitato As Boolean = dtr.Item("MMAILABILITATO")
                        sslconn = dtr.Item("MSSL_IMAPBIND")
                        Finally
                            dtr.Close()
                        End Try
                    Else
                        Dim dtr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, lines, True)
                        Try
                        dtr.Read()
                        FromMail = dtr.Item("MFROMADDRESS")
                        FromName = dtr.Item("MAPPNAME")
                        Host = dtr.Item("MHOST")
                        Username = dtr.Item("MUSERNAME")
                        Password = dtr.Item("MPASSWORD")
                        porta = dtr.Item("MPORT")
                        Dim abilitato As Boolean = dtr.Item("MMAILABILITATO")
                        sslconn = dtr.Item("MSSL_IMAPBIND")
                        Finally
                            dtr.Close()
                        End Try
                    End If

                End If
            Catch ex As Exception
                ' A failed lookup always stops the method. The popup is shown only with
                ' mostraerrori.
                If mostraerrori Then
                    GridHelper.ShowTimedAlert("Error mailClient " & TranslationModule.Translate("MAIL") & ": " & ex.Message.ToString, 8000)
                    Return False
                End If
                ' Without mostraerrori the failure is written to the grid log when grv is given.
                ' In both cases the outer Finally closes the wait form.
                If Not grv Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format("Errore durante invio a {0}: {1}", toAddresses, ex.Message.ToString), grv, Nothing, String.Empty, False)
                Return False
            End Try
            ' Non-blank caller values override the account's sender address and display name.
            ' Blank or whitespace-only values keep the ones from the account.
            If fromAddress.Trim.Length > 0 Then FromMail = fromAddress
            If azienda.Trim.Length > 0 Then FromName = azienda


            'Creating the message that will be sent
            Dim message As MimeMessage = New MimeMessage()
            message.From.Add(New MailboxAddress(FromName, FromMail))
            ' Each recipient list is filled separately. AddRecipients drops entries that fail
            ' AppHelper.MatchesCompiledPattern, so a bad address is skipped here rather than
            ' reported.
            Try
                AddRecipients(toAddresses, message.To)
            Catch ex As Exception
                If mostraerrori Then
                    SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Error MailClient: " + ex.Message.ToString, "Error Creating Address List", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            End Try
            Try
                AddRecipients(ccAddresses, message.Cc)
            Catch ex As Exception
                If mostraerrori Then
                    SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Error MailClient: " + ex.Message.ToString, "Error Creating Address List", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            End Try
            Try
                AddRecipients(bccAddresses, message.Bcc)
            Catch ex As Exception
                If mostraerrori Then
                    SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Error MailClient: " + ex.Message.ToString, "Error Creating Address List", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            End Try
            ' Entries can all be discarded by the pattern check even when the input strings were
            ' non-empty, so this second check stops the send. This alert is shown whatever
            ' mostraesito is.
            If message.To.Count = 0 And message.Cc.Count = 0 And message.Bcc.Count = 0 Then
                GridHelper.ShowTertiaryAlert("Indirizzo mail destinatario non valido", 8000)
                Return False
            End If
            ' Lets the UI thread process pending messages so the wait form stays responsive before
            ' the blocking SMTP work.
            Application.DoEvents()
            message.Subject = subject
            Dim builder As BodyBuilder = New BodyBuilder()
            Dim bodyByte As Byte() = System.Text.Encoding.UTF8.GetBytes(body) 'converte la stringa in array di byte
            builder.TextBody = System.Text.Encoding.UTF8.GetString(bodyByte) 'ricodifica l'array di byte in stringa
            'leggo gli allegati
            If allegati.Trim.Length > 0 Then
                ' Attachment paths are split on ';' only, and each path is trimmed. Paths that do
                ' not exist are skipped without notice: with "a.pdf; b.txt" and no b.txt on disk,
                ' only a.pdf is attached.
                Dim arr() As String = allegati.Split(";"c)
                For i As Integer = 0 To arr.Length - 1
                    If File.Exists(arr(i).Trim) Then
                        builder.Attachments.Add(arr(i).Trim)
                    End If
                Next
            End If

            ' Body precedence: TextBody starts as body, a non-empty body also becomes HtmlBody,
            ' and a non-empty html then replaces TextBody. With body "<p>Hi</p>" and html "Hi",
            ' the HTML part is "<p>Hi</p>" and the plain-text part is "Hi".
            If body.Length > 0 Then
                bodyByte = System.Text.Encoding.UTF8.GetBytes(body)
                builder.HtmlBody = System.Text.Encoding.UTF8.GetString(bodyByte)
            End If
            If html.Length > 0 Then
                bodyByte = System.Text.Encoding.UTF8.GetBytes(html)
                builder.TextBody = System.Text.Encoding.UTF8.GetString(bodyByte)
            End If
            ' ToMessageBody builds the MIME structure from the text, HTML and attachment parts set
            ' above.
            message.Body = builder.ToMessageBody
            Dim client As New SmtpClient()
            Try
                ' TLS is limited to version 1.2, and revocation checks are off. For any porta
                ' other than 0, the validation callback accepts the server certificate only when
                ' SslPolicyErrors is None.
                client.SslProtocols = System.Security.Authentication.SslProtocols.Tls12
                client.CheckCertificateRevocation = False
                If porta <> 0 Then client.ServerCertificateValidationCallback = Function(s, cert, chain, ssPolicyErrors) ssPolicyErrors = System.Net.Security.SslPolicyErrors.None
                ' Connect takes its port from sslconn and its mode from convsconn(porta). For
                ' example, porta 1 and sslconn 587 connect to port 587 with
                ' SecureSocketOptions.Auto.
                client.Connect(Host, sslconn, convsconn(porta))
                client.Authenticate(Username, Password)
                client.Send(message)
                ' Disconnect(True) ends the SMTP session politely before the socket closes.
                ' Success is shown as a popup when mostraesito is set and written as a grid row
                ' when grv is given.
                client.Disconnect(True)
                If mostraesito Then GridHelper.ShowSecondaryAlert(String.Format("Messaggio inviato con successo a; {0}", toAddresses), 6000)
                If Not grv Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format("Messaggio inviato con successo a; {0}", toAddresses), grv, Nothing, String.Empty, False)
                Return True
            Catch ex As Exception
                ' The failure path mirrors the success path: a popup with mostraesito and a grid
                ' row when grv is set, then False.
                If mostraesito Then GridHelper.ShowTertiaryAlert("Error mailClient: " & ex.Message.ToString & ". " & ex.Message.ToString, 8000)
                If Not grv Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format("Errore durante invio a {0}: {1}", toAddresses, ex.Message.ToString), grv, Nothing, String.Empty, False)
                Return False
            Finally
                client.Dispose()
            End Try
        Catch ex As Exception
            If mostraerrori Then GridHelper.ShowTimedAlert("Error MailClient: " + ex.Message.ToString, 8000)
            If Not grv Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format("Errore durante invio a {0}: {1}", toAddresses, ex.Message.ToString), grv, Nothing, String.Empty, False)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Runs the same build-and-send sequence as SendMail, but with fixed main-server settings, no
    ''' account lookup and To recipients only. It opens no wait form, although its Finally still
    ''' calls CloseForm. No recipient-count check is made before the send.
    ''' </summary>
    Public Shared Function SendMailBackground(toAddresses As String, subject As String, body As String, html As String, mostraerrori As Boolean, allegati As String) As Boolean
        Try
            Dim porta, sslconn As Integer
            Dim Host, Username, Password, FromMail, FromName As String
            sslconn = 587
            porta = 1
            FromMail = "info@mailer.example"
            FromName = "Example Mailer"
            Host = "smtp.mailer.example"
            Username = "info@mailer.example"
            Password = CStr(DataAccess.SettingsKey.GetValue("SmtpPassword", String.Empty))


            'Creating the message that will be sent
            Dim message As MimeMessage = New MimeMessage()
            message.From.Add(New MailboxAddress(FromName, FromMail))
            Try
                AddRecipients(toAddresses, message.To)
            Catch ex As Exception
                If mostraerrori Then
                    SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Error MailClient: " + ex.Message.ToString, "Error Creating Address List", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            End Try
            message.Subject = subject
            Dim builder = New BodyBuilder()
            Dim bodyByte As Byte() = System.Text.Encoding.UTF8.GetBytes(body)
            builder.TextBody = System.Text.Encoding.UTF8.GetString(bodyByte)
            If allegati.Trim.Length > 0 Then
                Dim arr() As String = allegati.Split(";"c)
                For i As Integer = 0 To arr.Length - 1
                    If File.Exists(arr(i).Trim) Then
                        builder.Attachments.Add(arr(i).Trim)
                    End If
                Next
            End If
            If body.Length > 0 Then
                bodyByte = System.Text.Encoding.UTF8.GetBytes(body)
                builder.HtmlBody = System.Text.Encoding.UTF8.GetString(bodyByte)
            End If
            If html.Length > 0 Then
                bodyByte = System.Text.Encoding.UTF8.GetBytes(html)
                builder.TextBody = System.Text.Encoding.UTF8.GetString(bodyByte)
            End If
            message.Body = builder.ToMessageBody
            Dim client As New SmtpClient()
            Try
                client.SslProtocols = System.Security.Authentication.SslProtocols.Tls12
                client.CheckCertificateRevocation = False
                If porta <> 0 Then client.ServerCertificateValidationCallback = Function(s, cert, chain, ssPolicyErrors) ssPolicyErrors = System.Net.Security.SslPolicyErrors.None
                client.Connect(Host, sslconn, convsconn(porta))
                client.Authenticate(Username, Password)
                client.Send(message)
                client.Disconnect(True)
                ' With no separate mostraesito here, mostraerrori gates the success popup as well
                ' as the error popups.
                If mostraerrori Then GridHelper.ShowSecondaryAlert("Messaggio inviato con successo" & vbCrLf & vbCrLf & "Azienda::Example Mailer", 6000)
                Return True
            Catch ex As Exception
                If mostraerrori Then GridHelper.ShowTertiaryAlert("Error mailClient: " & ex.Message.ToString & ". " & ex.Message.ToString, 8000)
                Return False
            Finally
                client.Dispose()
            End Try
        Catch ex As Exception
            ' The outer alert is shown whatever mostraerrori is.
            GridHelper.ShowTimedAlert("Error MailClient: " + ex.Message.ToString, 8000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' Both send methods call this with porta. The same porta also decides whether the certificate
    ''' callback is installed, which happens for every value except 0. That includes out-of-range
    ''' values such as 7, which map to None just like 0.
    ''' </summary>
    Private Shared Function convsconn(porta As Integer) As SecureSocketOptions
        Select Case porta
            Case 0
                Return SecureSocketOptions.None
            Case 1
                Return SecureSocketOptions.Auto
            Case 2
                Return SecureSocketOptions.SslOnConnect
            Case 3
                Return SecureSocketOptions.StartTls
            Case 4
                Return SecureSocketOptions.StartTlsWhenAvailable
            Case Else
                Return SecureSocketOptions.None
        End Select
    End Function

    ''' <summary>
    ''' Aggiunge alla lista gli indirizzi validi separati da ; o da ,
    ''' </summary>
    ''' <param name="listAddresses">Indirizzi mail separati da ; o da ,</param>
    ''' <param name="textAddress">Lista a cui aggiungere gli indirizzi</param>
    Public Shared Sub AddRecipients(listAddresses As String, ByRef textAddress As InternetAddressList)
        ' Commas are turned into semicolons so either separator works. Each trimmed piece is used
        ' as both the display name and the address of its mailbox. For example, three entries
        ' joined by commas become three pieces, and each one is added only if it passes the
        ' pattern.
        Try
            ' Blank input adds nothing and is not an error. SendMail checks the resulting counts
            ' afterwards.
            If listAddresses.Trim.Length = 0 Then Return
            listAddresses = listAddresses.Replace(","c, ";"c)
            Dim arr() As String = listAddresses.Split(";"c)
            For i As Integer = 0 To arr.Length - 1
                If AppHelper.MatchesCompiledPattern(arr(i).Trim) Then
                    textAddress.Add(New MailboxAddress(arr(i).Trim, arr(i).Trim))
                End If
            Next

        Catch ex As Exception
            ' Any failure here, including a Nothing list, shows an alert and returns normally.
            ' Errors raised inside therefore do not reach the callers' own Catch blocks.
            GridHelper.ShowTimedAlert("Errore indirizzo mail: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The pattern requires word characters, dots or hyphens before '@', then one or more labels
    ''' each ending in a dot, and a final part of at least two letters. The Regex is built again on
    ''' each call.
    ''' </summary>
    Private Shared Function checkMailAddress(sAddress As String) As Boolean
        Dim list As Regex = New Regex("^[\w\.\-]+@([\w\-]+\.)+[A-Za-z]{2,}$")

        If list.IsMatch(sAddress) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the To and CC strings to UTF-8 text files in the folder from
    ''' AppHelper.GetOrCreateFolder, named with the license serial. It joins their paths with ';' to
    ''' match SendMail's attachment format. A blank InputBox result, which includes Cancel, still
    ''' sends.
    ''' </summary>
    Public Shared Sub PromptAndSend(toMail As String, ccMail As String)
        Try
            If toMail.Length = 0 And ccMail.Length = 0 Then
                GridHelper.ShowTimedAlert("Non sono state indicate email", 10000)
                Return
            End If
            Dim ip As String = AppHelper.GetOrCreateFolder()
            Dim dirinvio As String = String.Empty
            Dim fname As String
            Dim filename As String = LicenseManager.ReadLicenseSerial()
            If toMail.Length > 0 Then
                fname = AppHelper.CombinePathSegments(ip, "Invio mail " & filename & ".txt")
                If fname.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(fname, toMail, "UTF-8")
                    dirinvio = fname
                End If
            End If

            If ccMail.Length > 0 Then
                fname = AppHelper.CombinePathSegments(ip, "InvCCmail " & filename & ".txt")
                If fname.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(fname, ccMail, "UTF-8")
                    If dirinvio.Length > 0 Then dirinvio = dirinvio & ";" & fname Else dirinvio = fname
                End If
            End If
            Dim oggetto As String = InputBox("Oggetto mail", "Testo oggetto mail", String.Empty, 300, 300)
            ' The composed text is stored in DataAccess.ControlTypeName and passed to SendMail as
            ' html, body and bodyAlt.
            DataAccess.ControlTypeName = "Invio file: " & filename & ": " & oggetto

            ' The recipient comes from CallerVerifier.GetString2, so toMail and ccMail reach the
            ' mail only as attachments. The send uses the main server (aid 0, useMainSmtp True,
            ' useProxy False) and shows both the result and any errors.
            SendMail(String.Empty, String.Empty, CallerVerifier.GetString2(-1144172394), String.Empty, String.Empty, "Invio file " & filename, DataAccess.ControlTypeName, DataAccess.ControlTypeName, DataAccess.ControlTypeName, True, dirinvio, 0, True, True, False, Nothing)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error InviaMail " & ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
