' Builds and sends email through System.Net.Mail.SmtpClient and opens a window for composing it.
' OpenMailWindow reads one row of template settings from the backend chosen by DataAccess.IsDirty
' (SqlClient or OleDb) and hands the values to a SnippetEditorForm. SendMailWithAttachments reads
' SMTP account settings for an account id the same way and lets caller values override sender and
' name. It then attaches files, fills To/CC/Bcc through AddValidAddresses and sends while a wait
' form is shown. JoinExistingFilePaths produces the separated path string that
' SendMailWithAttachments splits back into attachments.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Net
Imports System.Text
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraEditors

'Pomocna trida pro sendmail. Odesle email
Public NotInheritable Class MailHelper

    ''' <summary>
    ''' Looks up a title, a template file and a file suffix, then opens a non-modal editor owned by
    ''' ownerForm. When the query returns no row, a warning is shown but the editor still opens with
    ''' the empty defaults. Any exception ends in the alert at the bottom, and no form is opened
    ''' then.
    ''' </summary>
    Public Shared Sub OpenMailWindow(ownerForm As DevExpress.XtraEditors.XtraForm, recipient As String, attachments As String)  'Vytvoření a zobrazení emailového formuláře
        Try
            Dim oleReader As OleDb.OleDbDataReader
            Dim sqlReader As SqlClient.SqlDataReader
            Dim titleText, templateFile, fileSuffix As String
            titleText = String.Empty : templateFile = String.Empty : fileSuffix = String.Empty
            Dim query As String = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144185236), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144185265)
            ' Both branches do the same work, one with SqlClient and one with OleDb, chosen by
            ' DataAccess.IsDirty, so a change to column handling has to be made in both.
            If DataAccess.IsDirty Then
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                Try
                    If sqlReader.HasRows Then
                        ' Only the first row is read and any further rows are ignored. The title
                        ' is assigned directly, while the other two values go through
                        ' AppHelper.ToStringOrEmpty.
                        sqlReader.Read()
                        titleText = sqlReader.Item(CallerVerifier.GetString2(-1144184845))
                        templateFile = AppHelper.ToStringOrEmpty(sqlReader.Item(CallerVerifier.GetString2(-1144184865)))
                        fileSuffix = AppHelper.ToStringOrEmpty(sqlReader.Item(CallerVerifier.GetString2(-1144184923)))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144184953)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Finally
                    ' Finally closes the reader even when a column read throws, before control
                    ' reaches the outer Catch.
                    sqlReader.Close() : sqlReader = Nothing
                End Try
            Else
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                Try
                    If oleReader.HasRows Then
                        oleReader.Read()
                        titleText = oleReader.Item(CallerVerifier.GetString2(-1144184845))
                        templateFile = AppHelper.ToStringOrEmpty(oleReader.Item(CallerVerifier.GetString2(-1144184865)))
                        fileSuffix = AppHelper.ToStringOrEmpty(oleReader.Item(CallerVerifier.GetString2(-1144184923)))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144184953)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Finally
                    oleReader.Close() : oleReader = Nothing
                End Try
            End If
            ' fileSuffix is replaced by the value ReportHelper.InsertSuffixBeforeExtension builds
            ' from the template file and the suffix, so the editor receives that combined value,
            ' not the raw column.
            fileSuffix = ReportHelper.InsertSuffixBeforeExtension(templateFile, fileSuffix)
            Dim editorForm As New SnippetEditorForm(recipient, titleText, templateFile, True, fileSuffix, attachments, String.Empty)
            ' As an owned form, the editor stays above ownerForm and is closed together with it.
            ' Show returns at once, so this method ends while the editor is still open.
            ownerForm.AddOwnedForm(editorForm)
            editorForm.Show()
        Catch ex As Exception
            GridHelper.ShowTertiaryAlert(CallerVerifier.GetString2(-1144185074) + ex.Message.ToString, 5000)
        End Try
    End Sub

    Public Shared Sub AddValidAddresses(addressText As String, ByRef addresses As MailAddressCollection)  'Oddelí adresy v textu, zkontroluje správnost a vloží do kolekce pro email
        Try
            ' Empty or blank text adds nothing. A Nothing argument throws on Trim and is handled
            ' by the Catch below.
            If addressText.Trim.Length = 0 Then Exit Sub
            Dim parts() As String = addressText.Split(";"c)
            For i = 0 To parts.Length - 1
                If AppHelper.MatchesCompiledPattern(parts(i).Trim) Then addresses.Add(parts(i).Trim)
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144185061) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sends to a single recipient without attachments. Host, login and sender come from fixed
    ''' CallerVerifier.GetString2 values with port 25 and no SSL, not from the account table.
    ''' Returns True only when Send completes.
    ''' </summary>
    Public Shared Function SendSimpleMail(recipient As String, subject As String, body As String, showMessages As Boolean, htmlBody As String) As Boolean 'stejná funkce ale bez příloh. Velmi omezeno. Nedoporučuji
        Try
            ' An empty recipient is rejected before any message is built. A Nothing recipient
            ' throws here and ends in the outer Catch with False.
            If recipient.Length = 0 Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144185072)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' The recipient must pass AppHelper.MatchesCompiledPattern and must not contain the
            ' text returned by GetString2. Either failure returns False.
            If Not AppHelper.MatchesCompiledPattern(recipient) Or recipient.Contains(CallerVerifier.GetString2(-1144135489)) Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144135498)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Dim message As New System.Net.Mail.MailMessage
            Dim smtpHost As String = CallerVerifier.GetString2(-1144135577)
            Dim smtpUser As String = CallerVerifier.GetString2(-1144135603)
            Dim smtpPassword As String = CallerVerifier.GetString2(-1144135639)
            Dim smtpPort As Int32 = 25
            Dim useSsl As Boolean = False 'SSL
            ' The sender address uses the same GetString2 value as smtpUser, so the login name
            ' also serves as the From address.
            message.From = New System.Net.Mail.MailAddress(CallerVerifier.GetString2(-1144135603), CallerVerifier.GetString2(-1144135622))

            message.SubjectEncoding = System.Text.Encoding.UTF8
            message.Subject = subject

            ' The message is marked as plain text, so HTML reaches the recipient only through the
            ' alternate view added below.
            message.IsBodyHtml = False

            ' With both bodies present, the HTML view is added first and the plain view second.
            ' The plain text is then also set as message.Body.
            If htmlBody.Length > 0 Then
                Dim htmlView As AlternateView = AlternateView.CreateAlternateViewFromString(htmlBody, System.Text.Encoding.UTF8, CallerVerifier.GetString2(-1144135671))
                message.AlternateViews.Add(htmlView)
            End If
            If body.Length > 0 Then
                message.BodyEncoding = System.Text.Encoding.UTF8
                message.Body = body
                Dim plainView As AlternateView = AlternateView.CreateAlternateViewFromString(body, System.Text.Encoding.UTF8, CallerVerifier.GetString2(-1144135655))
                message.AlternateViews.Add(plainView)
            End If
            Dim client As New System.Net.Mail.SmtpClient
            client.Host = smtpHost
            client.Credentials = New System.Net.NetworkCredential(smtpUser, smtpPassword)
            client.EnableSsl = useSsl
            client.Port = smtpPort
            ' The recipient is added only after the checks above. Text that MailAddressCollection
            ' cannot parse throws and lands in the outer Catch.
            message.To.Add(recipient)
            Try
                client.Send(message)
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144185405)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            Catch ex As SmtpFailedRecipientException
                If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144135192) + TranslationModule.Translate(CallerVerifier.GetString2(-1144135196)) + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString + CallerVerifier.GetString2(-1144118488) + ex.FailedRecipient, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        Catch ex As Exception
            If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144135263) + TranslationModule.Translate(CallerVerifier.GetString2(-1144135196)) + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends one message with optional attachments and returns True only when Send completes. An
    ''' accountId of 0 means the default account is looked up first. showSuccess and showErrors gate
    ''' most of the user messages. The wait form is opened before the Try, and the Finally closes it
    ''' and disposes client and message on every return path.
    ''' </summary>
    Public Shared Function SendMailWithAttachments(senderAddress As String, senderName As String, toAddresses As String, ccAddresses As String, bccAddresses As String, subject As String, body As String, htmlBody As String, plainBody As String, showSuccess As Boolean, attachments As String, accountId As Int32, showErrors As Boolean) As Boolean
        Dim message As MailMessage = Nothing 'Objekt 
        Dim client As System.Net.Mail.SmtpClient = Nothing
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
        Try

            ' This first check looks only at the raw text, so at least one of the three lists must
            ' be non-empty. A Nothing list throws here and is handled by the outer Catch.
            If toAddresses.Length = 0 And ccAddresses.Length = 0 And bccAddresses.Length = 0 Then
                ' In a single-line If, every statement after Then is conditional. Closing the form
                ' and showing the alert both depend on showSuccess here.
                If showSuccess Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144135235)), 10000)
                Return False
            End If
            Dim host As String = String.Empty 'host
            Dim user As String = String.Empty  'user
            Dim password As String = String.Empty 'pass
            Dim sender As String = String.Empty 'sender -> from default
            Dim displayName As String = String.Empty 'Fromuser -> from default
            Dim useSsl As Boolean  'pouziva ssl
            Dim port As Integer
            If accountId = 0 Then
                ' The default account id is read as a scalar through DataAccess2, whatever
                ' DataAccess.IsDirty says. The query text ends with DataAccess.ExportFolderName,
                ' and a result of 0 still means no account, so the method returns False.
                accountId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144135344) + DataAccess.ExportFolderName)
                If accountId = 0 Then
                    If showErrors Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144135408)), 10000)
                    Return False
                End If

            End If

            ' Reading the account has its own Try so that failures get their own message. There is
            ' no HasRows check, so an id without a row makes the first Item call after Read throw,
            ' and the method ends here with False.
            Try

                ' The account id is inserted into the query text as its integer string.
                Dim query As String = CallerVerifier.GetString2(-1144134685) + accountId.ToString + CallerVerifier.GetString2(-1144100262)

                Dim oleReader As OleDb.OleDbDataReader
                Dim sqlReader As SqlClient.SqlDataReader

                If DataAccess.IsDirty Then
                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                    Try
                        sqlReader.Read()
                        sender = sqlReader.Item(CallerVerifier.GetString2(-1144134767)) 'sender
                        displayName = sqlReader.Item(CallerVerifier.GetString2(-1144201457)) 'DisplayName
                        host = sqlReader.Item(CallerVerifier.GetString2(-1144134809)) 'Host
                        user = sqlReader.Item(CallerVerifier.GetString2(-1144134800)) 'user
                        password = sqlReader.Item(CallerVerifier.GetString2(-1144134847)) 'pass
                        ' The SSL flag and the port are converted implicitly to Boolean and
                        ' Integer. A null or incompatible column makes the conversion throw into
                        ' the Catch below.
                        useSsl = sqlReader.Item(CallerVerifier.GetString2(-1144134830))
                        port = sqlReader.Item(CallerVerifier.GetString2(-1144134872))
                    Finally
                        sqlReader.Close()
                    End Try
                Else
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                    Try
                        oleReader.Read()
                        sender = oleReader.Item(CallerVerifier.GetString2(-1144134767)) 'sender
                        displayName = oleReader.Item(CallerVerifier.GetString2(-1144201457)) 'DisplayName
                        host = oleReader.Item(CallerVerifier.GetString2(-1144134809)) 'Host
                        user = oleReader.Item(CallerVerifier.GetString2(-1144134800)) 'user
                        password = oleReader.Item(CallerVerifier.GetString2(-1144134847)) 'pass
                        useSsl = oleReader.Item(CallerVerifier.GetString2(-1144134830))
                        port = oleReader.Item(CallerVerifier.GetString2(-1144134872))
                    Finally
                        oleReader.Close()
                    End Try
                End If
            Catch ex As Exception
                If showErrors Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144134875) + TranslationModule.Translate(CallerVerifier.GetString2(-1144134864)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString, 8000)
                Return False
            End Try

            ' A non-blank argument overrides the account's sender address or display name. The
            ' check trims the value, but the untrimmed argument is what gets stored.
            If senderAddress.Trim.Length > 0 Then sender = senderAddress
            If senderName.Trim.Length > 0 Then displayName = senderName
            message = New System.Net.Mail.MailMessage
            message.From = New System.Net.Mail.MailAddress(sender, displayName)

            message.SubjectEncoding = System.Text.Encoding.UTF8

            message.Subject = subject

            ' An HTML view is added when htmlBody is set. A plain view is added only when there is
            ' no HTML. Body is set on its own terms. For example, htmlBody "", plainBody "x" and
            ' body "" give one text/plain view and an empty Body.
            If htmlBody.Length > 0 Then
                Dim htmlView As AlternateView = AlternateView.CreateAlternateViewFromString(htmlBody, System.Text.Encoding.UTF8, CallerVerifier.GetString2(-1144135671))
                message.AlternateViews.Add(htmlView)
            End If
            If htmlBody.Length = 0 And plainBody.Length > 0 Then
                Dim plainView As AlternateView = AlternateView.CreateAlternateViewFromString(plainBody, System.Text.Encoding.UTF8, CallerVerifier.GetString2(-1144135655))
                message.AlternateViews.Add(plainView)
            End If


            If body.Length > 0 Then
                message.BodyEncoding = System.Text.Encoding.UTF8
                message.Body = body
            End If

            ' The list is split on ';', the format JoinExistingFilePaths produces. Each path is
            ' opened by the Attachment constructor, so a missing file or an empty segment throws
            ' and ends in the outer Catch with False.
            If attachments.Length > 0 Then
                Dim attachmentPaths() As String = attachments.Split(";"c)
                Dim attachment As Mail.Attachment
                For i = 0 To attachmentPaths.Length - 1
                    attachment = New System.Net.Mail.Attachment(attachmentPaths(i))
                    ' A name of 75 or more characters is replaced by the result of
                    ' ShortenAttachmentName. Names of 74 characters or fewer are kept as they are.
                    If attachment.Name.Length >= 75 Then attachment.Name = ShortenAttachmentName(attachment.Name)
                    message.Attachments.Add(attachment)
                Next
            End If

            client = New System.Net.Mail.SmtpClient 'Definice SMTP klienta
            client.Host = host
            client.Credentials = New System.Net.NetworkCredential(user, password) 'Uzivatelske jmeno a heslo pro SMTP
            ' With no user name, UseDefaultCredentials replaces the NetworkCredential assigned on
            ' the line above, so the order of these two lines matters.
            If user.Length = 0 Then client.UseDefaultCredentials = True
            client.EnableSsl = useSsl
            client.Port = port
            Try
                ' Each list has its own Try, and each Try shows a different error text, so the
                ' user can tell which field failed.
                AddValidAddresses(toAddresses, message.To)
            Catch ex As Exception
                If showErrors Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144134517)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            Try
                AddValidAddresses(ccAddresses, message.CC)
            Catch ex As Exception
                If showErrors Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144134574)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            Try
                AddValidAddresses(bccAddresses, message.Bcc)
            Catch ex As Exception
                If showErrors Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144134199)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try

            Try
                ' This second check runs after validation. For example, toAddresses "abc" passes
                ' the first check but adds no address, so the method stops here. This alert is
                ' shown regardless of showErrors.
                If message.To.Count = 0 And message.CC.Count = 0 And message.Bcc.Count = 0 Then
                    GridHelper.ShowTertiaryAlert(CallerVerifier.GetString2(-1144134286) + TranslationModule.Translate(CallerVerifier.GetString2(-1144134323)), 8000)
                    Return False
                End If

                ' DoEvents processes pending window messages before the synchronous Send blocks
                ' the UI thread.
                System.Windows.Forms.Application.DoEvents()
                client.Send(message)
                If showSuccess Then GridHelper.ShowSecondaryAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144185405)), 6000)
                Return True
            Catch ex As SmtpFailedRecipientException
                If showErrors Then GridHelper.ShowTertiaryAlert(CallerVerifier.GetString2(-1144134382) + TranslationModule.Translate(CallerVerifier.GetString2(-1144135196)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString + CallerVerifier.GetString2(-1144118488) + ex.FailedRecipient, 8000)
                Return False
            End Try
        Catch ex As Exception
            If showErrors Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144133906) + TranslationModule.Translate(CallerVerifier.GetString2(-1144135196)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString, 8000)
            Return False
        Finally
            ' The Finally also runs after each Return inside the Try. Disposing the MailMessage
            ' also disposes its attachments, which releases the files they opened.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If client IsNot Nothing Then client.Dispose()
            If message IsNot Nothing Then message.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Keeps the extension and normalizes the base name with CharacterMapper.ConvertWithLookahead
    ''' and AppHelper.NormalizeKeyName. It then removes one GetString2 substring and truncates the
    ''' base to 75 - extension length - 1 characters. With ".pdf" (4 characters), the base is cut to
    ''' 70 characters, so the result has 74 characters and is below the threshold that triggers
    ''' shortening.
    ''' </summary>
    Private Shared Function ShortenAttachmentName(fileName As String) As String 'Zkrátí název souboru přílohy tak, aby měl max. 75 znaků včetně přípony.
        Dim extension As String = Path.GetExtension(fileName)
        Try
            Dim baseName As String = AppHelper.NormalizeKeyName(CharacterMapper.ConvertWithLookahead(Path.GetFileNameWithoutExtension(fileName)))
            baseName = baseName.Replace(CallerVerifier.GetString2(-1144076964), String.Empty)
            If baseName.Length > (75 - extension.Length - 1) Then baseName = baseName.Substring(0, 75 - extension.Length - 1)
            Return baseName + extension
        Catch ex As Exception  'kontrolu nemuze/nechce provest a tak vraci pripponu kterou stejne uz nemůže zkrátit
            ' On any failure it returns a fixed GetString2 prefix plus the original extension, so
            ' the file type stays recognizable.
            Return CallerVerifier.GetString2(-1144133894) + extension
        End Try
    End Function
    Public Shared DefaultSmtpHost As String
    Public Shared DefaultSenderAddress As String
    ''' <summary>
    ''' Keeps only paths for which File.Exists is true and appends the GetString2 separator after
    ''' each kept path. For example, "a.pdf", a missing file and "b.pdf" give "a.pdf", the
    ''' separator, then "b.pdf". An empty list or no existing files give an empty string, and so
    ''' does any exception, including a Nothing list.
    ''' </summary>
    Public Shared Function JoinExistingFilePaths(paths As List(Of String)) As String  'skládá cesty z kolekce string oseparuje je ; - vraci formu co odpovida prilozkam maileristy. Bez mezi.
        Try
            Dim result As String = String.Empty
            For i As Integer = 0 To paths.Count - 1
                If File.Exists(paths(i)) Then result += paths(i) + CallerVerifier.GetString2(-1144028248)
            Next
            ' Removes exactly one character, the separator appended after the last kept path.
            If (result.Length > 0) Then result = result.Remove(result.Length - 1, 1)
            Return result
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
End Class
