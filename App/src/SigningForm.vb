' Shows and maintains the signing fields of one record: mark, UID, QR code, QR URL, reference,
' external id, authentication code and status. On load it reads that record through either the
' SqlClient layer or the OleDb layer, chosen by DataAccess.IsDirty. From there, buttons can write
' the fields back, fetch them again from the remote service by external id or UID and store them,
' or show raw service output in a memo. The remote actions require status 5 and a valid token.
' Failed remote answers are saved as JSON to a file, which is then opened.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Public NotInheritable Class SigningForm
#Region "Declaration Variables - Απαραίτητες Μεταβλητές Κλάσεις"
    ''' <summary>
    ''' Record key kept as text. It is appended to the select query, the update commands and the
    ''' failure file name, so the default id of 0 addresses record 0.
    ''' </summary>
    Private recordId As String
    ''' <summary>
    ''' Built once in the Load handler. It is only used there.
    ''' </summary>
    Private selectQuery As String

    ''' <summary>
    ''' CStr turns the integer into text, so 42 becomes "42". No other validation is done.
    ''' </summary>
    Public Sub New(Optional id As Integer = 0)
        InitializeComponent()
        recordId = CStr(id)
    End Sub

    Private Sub SigningForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The tag is set before binding because its value is passed to the lookup binder.
            StatusLookup.Tag = ""
            GridHelper.BindLookUpFromFile(StatusLookup, CStr(StatusLookup.Tag), "", "", String.Empty, False, 12)

            ' The query text ends with the record id, so only that record's row is read.
            selectQuery = "" & DataAccess.BuildQualifiedPath("", "") &
                "" & DataAccess.BuildQualifiedPath("", "") &
                "" & DataAccess.BuildQualifiedPath("", "") &
                "" & DataAccess.BuildQualifiedPath("", "") &
                "" & DataAccess.BuildQualifiedPath("", "") &
                "" & DataAccess.BuildQualifiedPath("", "") &
                "" & DataAccess.BuildQualifiedPath("", "") &
                "" & DataAccess.BuildQualifiedPath("", "") &
                "" & recordId.ToString() & ""

            ' IsDirty picks the data layer: True reads through SqlClient via DataAccess, False
            ' through OleDb via DataAccess2. Both branches fill the same controls from the same
            ' column names.
            If DataAccess.IsDirty Then
                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, selectQuery, True)

                Try
                    ' Only the first row is read. With no rows, the controls keep their designer
                    ' values. CStr on a database null throws, which lands in the outer Catch and
                    ' leaves the remaining fields unfilled.
                    If reader.HasRows Then
                        reader.Read()
                        MarkEdit.Text = CStr(reader("by_selected_title"))
                        UidEdit.Text = CStr(reader("uid"))
                        QrCodeEdit.Text = CStr(reader("site"))
                        QrUrlEdit.Text = CStr(reader(""))
                        ReferenceEdit.Text = CStr(reader(""))
                        ExternalIdEdit.Text = CStr(reader("externalSystemId"))
                        AuthCodeEdit.Text = CStr(reader("authentication_code"))
                        StatusLookup.EditValue = Convert.ToInt32(reader("doc_status"))
                    End If
                Finally
                    ' Closing in Finally releases the reader even when a conversion above throws.
                    reader.Close()
                End Try
                reader = Nothing
            Else

                Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, selectQuery, True)

                Try
                    If oleReader.HasRows Then
                        oleReader.Read()
                        MarkEdit.Text = CStr(oleReader("by_selected_title"))
                        UidEdit.Text = CStr(oleReader("uid"))
                        QrCodeEdit.Text = CStr(oleReader("site"))
                        QrUrlEdit.Text = CStr(oleReader(""))
                        ReferenceEdit.Text = CStr(oleReader(""))
                        ExternalIdEdit.Text = CStr(oleReader("externalSystemId"))
                        AuthCodeEdit.Text = CStr(oleReader("authentication_code"))
                        StatusLookup.EditValue = Convert.ToInt32(oleReader("doc_status"))
                    End If
                Finally
                    oleReader.Close()
                End Try
                oleReader = Nothing
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Async Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Try
            ' Processing runs only when the status is 1; any other status only shows an alert.
            ' ProcessAsync gets the mark text.
            If StatusLookup.EditValue = 1 Then
                If Await DataImporter.ProcessAsync(MarkEdit.Text, True, True) Then
                    ' On success, the main grid form, if one is registered, has its filter state
                    ' restored so it reflects the change.
                    If ServiceRegistry.GetMainGridForm() IsNot Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
                End If
            Else
                GridHelper.ShowTimedAlert("", 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Try
            ' The command is kept in the shared ControlTypeName field before running. Text fields
            ' pass through EscapeQuotes, while the status value and the numeric id are appended as
            ' they are. The order of values must match the command text around them.
            DataAccess.ControlTypeName = "" & StatusLookup.EditValue &
                "" & AppHelper.EscapeQuotes(MarkEdit.Text) &
                "" & AppHelper.EscapeQuotes(UidEdit.Text) &
                "" & AppHelper.EscapeQuotes(QrCodeEdit.Text) &
                "" & AppHelper.EscapeQuotes(QrUrlEdit.Text) &
                "" & "" & AppHelper.EscapeQuotes(ExternalIdEdit.Text) &
                "" & AppHelper.EscapeQuotes(AuthCodeEdit.Text) &
                "" & AppHelper.EscapeQuotes(ReferenceEdit.Text) &
                "" & "" & recordId.ToString()
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub QrCodeButton_Click(sender As Object, e As EventArgs) Handles QrCodeButton.Click
        FileUtilities.OpenDocument(0, QrCodeEdit.Text, False)
    End Sub

    Private Sub SigningForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Alt+Shift+F10 toggles the three maintenance buttons. Each press flips every button's
        ' current visibility, so a second press hides them again.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            ExportButton.Visible = Not ExportButton.Visible
            ExternalFetchButton.Visible = Not ExternalFetchButton.Visible
            UidFetchButton.Visible = Not UidFetchButton.Visible
        End If
    End Sub

    Private Sub ExternalFetchButton_Click(sender As Object, e As EventArgs) Handles ExternalFetchButton.Click
        Try
            ' A remote fetch is only allowed at status 5; otherwise a "save first" alert is shown.
            If StatusLookup.EditValue <> 5 Then
                GridHelper.ShowTimedAlert("Αποθήκευσε πρώτα", 10000)
                Return
            End If

            ' The token check runs with False first, and only if that fails again with True. Only
            ' a double failure shows the connection alert and stops.
            If Not InvoiceModels.EnsureTokenValid(False) Then
                If Not InvoiceModels.EnsureTokenValid(True) Then
                    GridHelper.ShowTimedAlert("Πρόβλημα στη σύνδεση στον AADE", 10000)
                    Return
                End If
            End If

            Dim result As InvoiceModels.ProcessResult = New InvoiceModels.ProcessResult()
            ' The lookup is by external id with an empty UID. UidFetchButton_Click does the
            ' reverse.
            result = DataImporter.SendPaymentRequest(ExternalIdEdit.Text, String.Empty)
            ' Two checks must both pass before anything is stored: HTTP status 200 and service
            ' status 1. For example, 200 with status 0 goes to the JSON dump below, exactly like a
            ' non-200 answer.
            If result.statusCode = 200 Then

                If result.status = 1 Then
                    MarkEdit.Text = result.signing.mark
                    UidEdit.Text = result.signing.uid
                    QrCodeEdit.Text = result.signing.qrCode
                    QrUrlEdit.Text = result.signing.qrUrlAADE
                    ExternalIdEdit.Text = result.externalSystemId
                    ' The reference field is set to the external id returned by the service.
                    ReferenceEdit.Text = ExternalIdEdit.Text
                    AuthCodeEdit.Text = result.signing.authenticationCode

                    ' Every service string is escaped before going into the formatted update. The
                    ' record id goes last so the update targets this record.
                    DataAccess.ControlTypeName = String.Format("",
                                         AppHelper.EscapeQuotes(result.signing.mark),
                                         AppHelper.EscapeQuotes(result.signing.uid),
                                         AppHelper.EscapeQuotes(result.signing.qrCode),
                                         AppHelper.EscapeQuotes(result.signing.qrUrlAADE),
                                         AppHelper.EscapeQuotes(result.externalSystemId),
                                         AppHelper.EscapeQuotes(result.signing.authenticationCode),
                                         recordId)
                    Dim rowsAffected As Integer
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, rowsAffected, 30)
                    ' rowsAffected, as set by the call, picks the message: above 0 confirms with
                    ' the mark and UID, and 0 reports that the service answered but the row was
                    ' not updated.
                    If rowsAffected > 0 Then
                        GridHelper.ShowErrorAlert("Εγγράφηκε ο Α/Α " & result.signing.mark & " UID " & result.signing.uid, 5000)
                    Else
                        GridHelper.ShowTimedAlert("Δεν ολοκλήρωσε η εντολή νέου παραστατικού στο AADE . Το σύστημα  απάντησε όμως έκανε την καταχώρηση το ID=" & result.processId & " και τον κωδικό " & result.externalSystemId, 10000)
                    End If

                Else

                    ' Failure dump: the whole result is serialized and written to a file named
                    ' "fail" plus the record id, for example fail42 for id 42, in the folder
                    ' returned by GetOrCreateFolder. The file is then opened for the user.
                    Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(result, PaymentGateway2.JsonSettings)
                    Dim folder As String = AppHelper.GetOrCreateFolder()
                    Dim filePath As String = AppHelper.CombinePathSegments(folder, "fail" & recordId & "")
                    AppHelper.WriteTextFileWithEncodingName(filePath, json, "")
                    AppHelper.OpenFileWithSplash(filePath)

                End If


            Else
                ' Same dump as the status failure above, used when the HTTP status is not 200.
                Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(result, PaymentGateway2.JsonSettings)
                Dim folder As String = AppHelper.GetOrCreateFolder()
                Dim filePath As String = AppHelper.CombinePathSegments(folder, "fail" & recordId & "")
                AppHelper.WriteTextFileWithEncodingName(filePath, json, "")
                AppHelper.OpenFileWithSplash(filePath)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenQrCodeButton_Click(sender As Object, e As EventArgs) Handles OpenQrCodeButton.Click
        OpenWebLink(QrCodeEdit.Text)
    End Sub

    Private Shared Sub OpenWebLink(link As String)
        Dim target As Uri = Nothing
        If Uri.TryCreate(link, UriKind.Absolute, target) AndAlso
            (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            System.Diagnostics.Process.Start(target.AbsoluteUri)
        Else
            GridHelper.ShowTimedAlert("" & link, 10000)
        End If
    End Sub

    Private Sub UidFetchButton_Click(sender As Object, e As EventArgs) Handles UidFetchButton.Click
        Try
            If StatusLookup.EditValue <> 5 Then
                GridHelper.ShowTimedAlert("Αποθήκευσε πρώτα", 10000)
                Return
            End If

            If Not InvoiceModels.EnsureTokenValid(False) Then
                If Not InvoiceModels.EnsureTokenValid(True) Then
                    GridHelper.ShowTimedAlert("Πρόβλημα στη σύνδεση στον AADE", 10000)
                    Return
                End If
            End If

            Dim result As InvoiceModels.ProcessResult = New InvoiceModels.ProcessResult()
            ' Same flow as the external id fetch, but the lookup key is the UID. The QR URL field
            ' is neither refreshed nor included in the update.
            result = DataImporter.SendPaymentRequest(String.Empty, UidEdit.Text)
            If result.statusCode = 200 Then

                If result.status = 1 Then
                    MarkEdit.Text = result.signing.mark
                    UidEdit.Text = result.signing.uid
                    QrCodeEdit.Text = result.signing.qrCode
                    ExternalIdEdit.Text = result.externalSystemId
                    ReferenceEdit.Text = ExternalIdEdit.Text
                    AuthCodeEdit.Text = result.signing.authenticationCode

                    ' Five escaped service values plus the record id. The order must match the
                    ' command text between them.
                    DataAccess.ControlTypeName = "" & AppHelper.EscapeQuotes(result.signing.mark) &
                        "" & AppHelper.EscapeQuotes(result.signing.uid) &
                        "" & AppHelper.EscapeQuotes(result.signing.qrCode) &
                        "" & AppHelper.EscapeQuotes(result.externalSystemId) &
                        "" & AppHelper.EscapeQuotes(result.signing.authenticationCode) &
                        "" & recordId.ToString()
                    Dim rowsAffected As Integer
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, rowsAffected, 30)
                    If rowsAffected > 0 Then
                        GridHelper.ShowErrorAlert("Εγγράφηκε ο Α/Α " & result.signing.mark & " UID " & result.signing.uid, 5000)
                    Else
                        GridHelper.ShowTimedAlert("Δεν ολοκλήρωσε η εντολή νέου παραστατικού στο AADE . Το σύστημα  απάντησε όμως έκανε την καταχώρηση το ID=" & result.processId & " και τον κωδικό " & result.externalSystemId, 10000)
                    End If

                Else

                    Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(result, PaymentGateway2.JsonSettings)
                    Dim folder As String = AppHelper.GetOrCreateFolder()
                    Dim filePath As String = AppHelper.CombinePathSegments(folder, "fail" & recordId & "")
                    AppHelper.WriteTextFileWithEncodingName(filePath, json, "")
                    AppHelper.OpenFileWithSplash(filePath)

                End If


            Else
                Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(result, PaymentGateway2.JsonSettings)
                Dim folder As String = AppHelper.GetOrCreateFolder()
                Dim filePath As String = AppHelper.CombinePathSegments(folder, "fail" & recordId & "")
                AppHelper.WriteTextFileWithEncodingName(filePath, json, "")
                AppHelper.OpenFileWithSplash(filePath)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ShowPanelButton_Click(sender As Object, e As EventArgs) Handles ShowPanelButton.Click

        Try
            If StatusLookup.EditValue <> 5 Then
                GridHelper.ShowTimedAlert("", 10000)
                Return
            End If

            If Not InvoiceModels.EnsureTokenValid(False) Then
                If Not InvoiceModels.EnsureTokenValid(True) Then
                    GridHelper.ShowTimedAlert("Πρόβλημα στη σύνδεση στον AADE", 10000)
                    Return
                End If
            End If
            Dim response = New InvoiceModels.ApiResponse3()
            ' The service output is written straight into OutputMemo, and the output tab is then
            ' brought forward to show it.
            InvoiceModels.SendProcessRequest(String.Empty, UidEdit.Text, OutputMemo)
            MainTabControl.SelectedTabPage = OutputTab

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try

    End Sub

    Private Sub StatusLookup_EditValueChanged(sender As Object, e As EventArgs) Handles StatusLookup.EditValueChanged
        ' Keeps the panel button in step with the status: visible only at 5, which is the same
        ' status the remote actions require.
        ShowPanelButton.Visible = (StatusLookup.EditValue = 5)
    End Sub

    Private Sub HiddenButton_Click(sender As Object, e As EventArgs) Handles HiddenButton.Click
        Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the page as a string and returns the href value of each anchor whose href is in
    ''' double quotes. For example, &lt;a class="x" href="/doc.pdf"&gt; yields "/doc.pdf". The lazy
    ''' group stops at the first closing quote, and single-quoted hrefs are not matched.
    ''' </summary>
    Public Function DownloadMatches(url As String) As List(Of String)
        Dim urls As New List(Of String)

        Try
            Using webClient As New System.Net.WebClient()
                Dim html As String = webClient.DownloadString(url)
                Dim matches As MatchCollection = Regex.Matches(html, "<a[^>]+href=""(.*?)""")

                For Each match As System.Text.RegularExpressions.Match In matches
                    urls.Add(match.Groups(1).Value)
                Next
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString(), 10000)
        End Try

        Return urls
    End Function

    Private Sub QrUrlButton_Click(sender As Object, e As EventArgs) Handles QrUrlButton.Click
        ' Passes the QR URL text to the document opener. The QR code button above passes the QR
        ' code text the same way.
        FileUtilities.OpenDocument(0, QrUrlEdit.Text, False)
    End Sub

    Private Sub OpenUrlButton_Click(sender As Object, e As EventArgs) Handles OpenUrlButton.Click
        ' Opens the QR URL text in the browser through the same http/https check as the QR code
        ' link.
        OpenWebLink(QrUrlEdit.Text)
    End Sub

#End Region
End Class
