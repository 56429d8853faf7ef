' Event handlers for a DevExpress data-entry form, plus a routine that reads a record from a web
' address and a shared loader for record data. Many handlers only set _isDirty. Others open child
' editors, pickers and lookups, then refill combo boxes or tune lookup popups. RefreshRecord
' checks the address typed in CommentEdit and calls FetchRecord, which downloads the page to a
' file in the settings folder. FetchRecord parses the file with ExtractBetween, ExtractDescription
' and ExtractField, all of which end in DecodeHtml, and RefreshRecord copies the parsed values
' into the editors. AppHelper.LastReportPath is shared state: ShowLookupList, both
' OpenRecordPreview handlers and BuildRecordQuery each overwrite it with a freshly formatted
' string.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class DataBrowserForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Awaits ArchiviaFattura for _currentId, passing the second memo before the first memo. A True
    ''' result shows a 5-second alert and a False result shows a 10-second alert. Because this is an
    ''' Async Sub, any exception must be caught here; the catch shows the exception message in an
    ''' alert.
    ''' </summary>
    Private Async Sub OnSecondItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            Dim result As Boolean = Await ArchiviaFattura(_currentId, True, True, GetSecondMemo(), GetFirstMemo(), True)
            If result Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a child combo editor tied to StatusComboBox. Its second and third string arguments
    ''' match those of OpenDetailView, so that handler reloads the same combo data.
    ''' </summary>
    Private Sub OpenEditorWindow(sender As Object, e As EventArgs)
        DataAccess2.OpenComboChildForm(Me, CallerVerifier.GetString2(-1144475722), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144475826), CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144101506), StatusComboBox(), 450, 600, 53)
    End Sub

    ''' <summary>
    ''' Refills StatusComboBox from the same pair of keys that OpenEditorWindow edits, so the combo
    ''' shows changes made in that child form.
    ''' </summary>
    Private Sub OpenDetailView(sender As Object, e As EventArgs)
        GridHelper.FillComboBoxFromCode(StatusComboBox(), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144475826), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101506))
    End Sub

    ''' <summary>
    ''' Same as OpenEditorWindow, but for GetFirstComboBox, with a different first and third key.
    ''' OpenSecondaryDetailView reloads the same source.
    ''' </summary>
    Private Sub OpenSecondaryEditor(sender As Object, e As EventArgs)
        DataAccess2.OpenComboChildForm(Me, CallerVerifier.GetString2(-1144475819), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144475876), CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144101506), GetFirstComboBox(), 450, 600, 53)
    End Sub

    ''' <summary>
    ''' Reloads GetFirstComboBox from the keys used by OpenSecondaryEditor.
    ''' </summary>
    Private Sub OpenSecondaryDetailView(sender As Object, e As EventArgs)
        GridHelper.FillComboBoxFromCode(GetFirstComboBox(), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144475876), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101506))
    End Sub

    ''' <summary>
    ''' Marks the form dirty as soon as it is shown, before any edit. If ColorLookUp passes
    ''' validation (called with an empty message and both flags False), FirstCheckEdit is ticked.
    ''' </summary>
    Private Sub OnFormShown(sender As Object, e As EventArgs) Handles Me.Shown
        _isDirty = True
        If GridHelper.ValidateLookUpEdit(ColorLookUp, String.Empty, False, False) Then FirstCheckEdit.Checked = True
    End Sub

    ''' <summary>
    ''' Each MarkDirtyNN handler only sets _isDirty to True, and nothing in this file resets it.
    ''' Wiring a new editor's change event to any of them has the same effect.
    ''' </summary>
    Private Sub MarkDirty01(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty02(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty03(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty04(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty05(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty06(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty07(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty08(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty09(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Opens the picker with an empty path, bound to FirstSearchLookUp and owned by this form. A
    ''' form shown with ShowDialog is not disposed on close, so Dispose is called explicitly. Any
    ''' exception is ignored.
    ''' </summary>
    Private Sub ShowBlankPreview(sender As Object, e As EventArgs)
        Try
            Dim previewForm As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, FirstSearchLookUp)
            AddOwnedForm(previewForm)
            previewForm.ShowDialog()
            previewForm.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When FirstSearchLookUp holds a valid selection, its EditValue is converted with CInt and
    ''' opened in the grid detail view. Otherwise the report list opens. Errors, including a failed
    ''' CInt conversion, are ignored.
    ''' </summary>
    Private Sub OpenRecordLookup(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(FirstSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenGridDetail(Me, CInt(FirstSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides one popup column, fixes another at width 150, then best-fits the rest. BestFitMode is
    ''' set before BestFitColumns runs. If any step throws, for example because a column key is not
    ''' found, the later steps are skipped and the error is ignored.
    ''' </summary>
    Private Sub ConfigureLookupColumns(sender As Object, e As CancelEventArgs)
        Try
            CType(FirstSearchLookUp.Properties, RepositoryItemGridLookUpEditBase).View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CType(FirstSearchLookUp.Properties, RepositoryItemGridLookUpEditBase).View.Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            CType(FirstSearchLookUp.Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
            CType(FirstSearchLookUp.Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same dirty-flag handler as MarkDirty01.
    ''' </summary>
    Private Sub MarkDirty10(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty11(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty12(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty13(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty14(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty15(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty16(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty17(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Passes the text of CommentEdit, the same field RefreshRecord reads as the address, to
    ''' Process.Start unchanged.
    ''' </summary>
    Private Sub OpenLinkInBrowser(sender As Object, e As EventArgs)
        Process.Start(CommentEdit().Text)
    End Sub

    ''' <summary>
    ''' Always returns a PaymentRecord and never Nothing. On a blank address or any exception it
    ''' shows an alert and returns the record as filled so far. The caller detects failure through
    ''' an empty reference code.
    ''' </summary>
    Private Function FetchRecord(url As String) As PaymentGateway2.PaymentRecord
        Dim record As New PaymentGateway2.PaymentRecord()
        Try
            ' A Nothing address makes Trim throw. The catch below handles it the same as a
            ' download failure.
            If url.Trim().Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144475410), 10000)
                Return record
            End If
            ' The download folder is read from settings on every call and cached in
            ' _downloadFolder, then the data folder is ensured before writing to it.
            _downloadFolder = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty))
            AppHelper.EnsureDataFolder(False)
            Dim content As String
            ' The file name is fixed, so each fetch overwrites the previous download before it is
            ' read back.
            Dim filePath As String = Path.Combine(_downloadFolder, CallerVerifier.GetString2(-1144475431))
            Dim client As New WebClient()
            client.Encoding = Encoding.UTF8
            client.DownloadFile(url.Trim(), filePath)
            content = File.ReadAllText(filePath)
            ' The page is handled in one of two layouts, chosen by whether the content contains a
            ' fixed marker string.
            If content.Contains(CallerVerifier.GetString2(-1144475474)) Then
                record.SetAuthCode(ExtractBetween(content, CallerVerifier.GetString2(-1144475531), CallerVerifier.GetString2(-1144475634)))
                record.SetReferenceCode(ExtractDescription(content))
                ' This layout yields no date from the page, so the creation time is the local
                ' current time.
                record.SetCreatedAt(DateTime.Now)
            Else
                record.SetReferenceCode(ExtractField(content, CallerVerifier.GetString2(-1144465204)))
                record.SetAuthCode(ExtractField(content, CallerVerifier.GetString2(-1144475618)))
                Dim dateText As String = ExtractField(content, CallerVerifier.GetString2(-1144475139))
                ' ParseExact uses the invariant culture and a fixed format. An empty or
                ' differently shaped date field throws FormatException, which leaves the record
                ' with the reference and auth codes already set but the default creation time.
                record.SetCreatedAt(DateTime.ParseExact(dateText, CallerVerifier.GetString2(-1144475184), CultureInfo.InvariantCulture))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) & ex.Message.ToString(), 10000)
        End Try
        Return record
    End Function

    ''' <summary>
    ''' Checks run in order: the address is non-empty, it has exactly one regex match, and it is
    ''' reachable. Only then is the record fetched. The Finally block re-enables the button even
    ''' after the early Returns inside the Try.
    ''' </summary>
    Private Sub RefreshRecord(sender As Object, e As EventArgs) Handles FirstButton.Click
        Try
            FirstButton().Enabled = False
            If CommentEdit().Text.Trim().Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144475207), 10000)
                Return
            End If
            Dim record As PaymentGateway2.PaymentRecord
            ' The match count appears in the error message. For example, text with two matches is
            ' rejected with the count 2 shown.
            Dim matchCount As Integer = Regex.Matches(CommentEdit().Text, CallerVerifier.GetString2(-1144475294)).Count
            If Not (matchCount = 1) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144475277), matchCount), CallerVerifier.GetString2(-1144474946), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If Not AppHelper.IsUrlReachable(CommentEdit().Text) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144475039), CallerVerifier.GetString2(-1144474632), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            record = New PaymentGateway2.PaymentRecord()
            record = FetchRecord(CommentEdit().Text)
            ' In Visual Basic, = treats Nothing as equal to String.Empty, so this check covers
            ' both a missing and a blank reference code. When it applies, no editor is changed.
            If record.GetReferenceCode() = String.Empty Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144474709), 10000)
                Return
            End If
            GetEleventhTextEdit().Text = record.GetReferenceCode()
            Dim authCode As String = record.GetAuthCode()
            Dim statusCode As Integer = record.GetStatusCode()
            ' TryParse sets statusCode to 0 on failure, so the stored status is always either the
            ' parsed auth code or 0. For example, "123" stores 123 and shows it. "12A" stores 0,
            ' shows the fallback text and raises an alert.
            Dim isParsed As Boolean = Integer.TryParse(authCode, statusCode)
            record.SetStatusCode(statusCode)
            If isParsed Then
                GetTwelfthTextEdit().Text = record.GetStatusCode().ToString()
            Else
                GetTwelfthTextEdit().Text = CallerVerifier.GetString2(-1144099316)
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144474784), 10000)
            End If
            ' The date editor and the start time editor both receive the same creation DateTime.
            DateEditControl.DateTime = record.GetCreatedAt()
            StartTimeEdit().EditValue = record.GetCreatedAt()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144127664) & ex.Message.ToString(), 10000)
        Finally
            FirstButton().Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Finds the marker, then the first opening token after it, and takes the text up to the next
    ''' closing token. The start moves exactly 4 characters past the opening token's position. For
    ''' example, with the token at 100 and the closing token at 110, the value is the 6 characters
    ''' from 104 to 109. Any missing piece or exception yields String.Empty.
    ''' </summary>
    Private Function ExtractDescription(html As String) As String
        Try
            Dim marker As String = CallerVerifier.GetString2(-1144474869)
            Dim markerIndex As Integer = html.IndexOf(marker)
            If markerIndex = -1 Then
                Return String.Empty
            End If
            Dim startIndex As Integer = html.IndexOf(CallerVerifier.GetString2(-1144474850), markerIndex + marker.Length)
            If startIndex = -1 Then
                Return String.Empty
            End If
            startIndex = startIndex + 4
            Dim endIndex As Integer = html.IndexOf(CallerVerifier.GetString2(-1144474389), startIndex)
            If endIndex = -1 Then
                Return String.Empty
            End If
            Dim value As String = html.Substring(startIndex, endIndex - startIndex)
            Return DecodeHtml(value.Trim())
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Takes the text between the first startMarker and the first endMarker after it, trimmed and
    ''' decoded. For example, "k=[ 5 ]" with "[" and "]" gives a start of 3 and an end of 6, so " 5
    ''' " trims to "5". An empty startMarker matches at index 0, so the value starts at the
    ''' beginning. A missing endMarker, or a Nothing argument, yields String.Empty.
    ''' </summary>
    Friend Shared Function ExtractBetween(html As String, startMarker As String, endMarker As String) As String
        Try
            Dim startIndex As Integer = html.IndexOf(startMarker)
            If startIndex = -1 Then
                Return String.Empty
            End If
            startIndex = startIndex + startMarker.Length
            Dim endIndex As Integer = html.IndexOf(endMarker, startIndex)
            If endIndex = -1 Then
                Return String.Empty
            End If
            Return DecodeHtml(html.Substring(startIndex, endIndex - startIndex).Trim())
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds the marker by inserting fieldName into a format string, then scans exactly as
    ''' ExtractDescription does. It uses the same opening and closing tokens and the same
    ''' 4-character step, so a change to that scan must be made in both functions.
    ''' </summary>
    Private Function ExtractField(html As String, fieldName As String) As String
        Try
            Dim marker As String = String.Format(CallerVerifier.GetString2(-1144474393), fieldName)
            Dim markerIndex As Integer = html.IndexOf(marker)
            If markerIndex = -1 Then
                Return String.Empty
            End If
            Dim startIndex As Integer = html.IndexOf(CallerVerifier.GetString2(-1144474850), markerIndex + marker.Length)
            If startIndex = -1 Then
                Return String.Empty
            End If
            startIndex = startIndex + 4
            Dim endIndex As Integer = html.IndexOf(CallerVerifier.GetString2(-1144474389), startIndex)
            If endIndex = -1 Then
                Return String.Empty
            End If
            Dim value As String = html.Substring(startIndex, endIndex - startIndex)
            Return DecodeHtml(value.Trim())
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' WebUtility.HtmlDecode turns entities such as &amp;amp; into their characters. Every caller
    ''' in this file passes a trimmed Substring result.
    ''' </summary>
    Private Shared Function DecodeHtml(text As String) As String
        Return WebUtility.HtmlDecode(text)
    End Function

    ''' <summary>
    ''' Same dirty-flag handler as MarkDirty01.
    ''' </summary>
    Private Sub MarkDirty18(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Requires a valid ItemSearchLookUp selection. It formats that value into a path, stores the
    ''' path in AppHelper.LastReportPath, reads the path as a list of strings and loads the lines
    ''' into TypeComboBox.
    ''' </summary>
    Private Sub ShowLookupList(sender As Object, e As EventArgs)
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp(), String.Empty, False, False) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144474380), 10000)
                Return
            End If
            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1144474447), ItemSearchLookUp().EditValue)
            Dim lines As List(Of String) = DataAccess2.ReadStringList(AppHelper.LastReportPath)
            GridHelper.FillComboBoxItems(TypeComboBox(), lines, True, 12, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519356) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Writes into the same editor where RefreshRecord places the fetched reference code, replacing
    ''' it with InvoiceModels.Status.DCL_FIMNumber.
    ''' </summary>
    Private Sub ResetFimNumber(sender As Object, e As EventArgs)
        GetEleventhTextEdit().Text = InvoiceModels.Status.DCL_FIMNumber
    End Sub

    ''' <summary>
    ''' The path is built from ItemSearchLookUp's value and kept in AppHelper.LastReportPath, while
    ''' the picker is bound to FirstSearchLookUp. If EditValue is Nothing, String.Format inserts an
    ''' empty string. Exceptions are ignored.
    ''' </summary>
    Private Sub OpenRecordPreview(sender As Object, e As EventArgs)
        Try
            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1144474533), ItemSearchLookUp().EditValue)
            Dim previewForm As New RecordPickerForm3(AppHelper.LastReportPath, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, FirstSearchLookUp)
            AddOwnedForm(previewForm)
            previewForm.ShowDialog()
            previewForm.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same dirty-flag handler as MarkDirty01.
    ''' </summary>
    Private Sub MarkDirty19(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirty20(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Same popup setup as ConfigureLookupColumns, with the same column keys, applied to
    ''' ItemSearchEdit.
    ''' </summary>
    Private Sub ConfigureLookupColumnsAlt(sender As Object, e As CancelEventArgs)
        Try
            CType(ItemSearchEdit().Properties, RepositoryItemGridLookUpEditBase).View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            CType(ItemSearchEdit().Properties, RepositoryItemGridLookUpEditBase).View.Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            CType(ItemSearchEdit().Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
            CType(ItemSearchEdit().Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same dirty-flag handler as MarkDirty01.
    ''' </summary>
    Private Sub MarkDirty21(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Same as ShowBlankPreview, but the picker is bound to ItemSearchEdit.
    ''' </summary>
    Private Sub ShowBlankPreviewAlt(sender As Object, e As EventArgs)
        Try
            Dim previewForm As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ItemSearchEdit())
            AddOwnedForm(previewForm)
            previewForm.ShowDialog()
            previewForm.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same branching as OpenRecordLookup, driven by ItemSearchEdit's selection.
    ''' </summary>
    Private Sub OpenRecordLookupAlt(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchEdit(), String.Empty, False, False) Then
                FormLauncher.OpenGridDetail(Me, CInt(ItemSearchEdit().EditValue), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the path from ItemSearchLookUp's value, as OpenRecordPreview does, but binds the
    ''' picker to ItemSearchEdit.
    ''' </summary>
    Private Sub OpenRecordPreviewAlt(sender As Object, e As EventArgs)
        Try
            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1144474533), ItemSearchLookUp().EditValue)
            Dim previewForm As New RecordPickerForm3(AppHelper.LastReportPath, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ItemSearchEdit())
            AddOwnedForm(previewForm)
            previewForm.ShowDialog()
            previewForm.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Assigns fixed values to the lookups, check boxes and FourthMemo, then confirms with a
    ''' 5-second alert. If an assignment throws, the remaining ones and the alert are skipped
    ''' silently.
    ''' </summary>
    Private Sub ResetDefaults(sender As Object, e As EventArgs)
        Try
            ColorLookUp.EditValue = 4
            FirstCheckEdit.Checked = True
            SecondCheckEdit.Checked = True
            ThirdLookUp.EditValue = 1
            FourthMemo.Text = CallerVerifier.GetString2(-1144473378)
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144473493), 5000)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the address field that RefreshRecord and OpenLinkInBrowser both read.
    ''' </summary>
    Private Sub ClearText(sender As Object, e As EventArgs)
        CommentEdit().Text = String.Empty
    End Sub

    ''' <summary>
    ''' Returns Nothing when the first table is empty or on any exception, showing a message only if
    ''' showMessages is True. Callers must check for Nothing. DataAccess.IsDirty selects the
    ''' provider: True uses the SQL Server connection, reopened first; False uses an OleDb adapter
    ''' built from the connection string.
    ''' </summary>
    Public Shared Function LoadRecordDataSet(recordId As Integer, showMessages As Boolean, mode As Byte) As DataSet
        Dim ds_ARS As New DataSet
        Try
            If DataAccess.IsDirty Then
                DataAccess.ReopenConnection(DataAccess.Connection)
                Dim DaN_ As New SqlClient.SqlDataAdapter(BuildRecordQuery(recordId), DataAccess.Connection)
                ' The adapter is reused: after the first table is filled, only its command text is
                ' swapped to fill the second named table.
                DaN_.Fill(ds_ARS, CallerVerifier.GetString2(-1144459750))
                DaN_.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
                DaN_.Fill(ds_ARS, CallerVerifier.GetString2(-1144106252))
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim DaO_ As New OleDb.OleDbDataAdapter(BuildRecordQuery(recordId), DataAccess2.ConnectionString)
                DaO_.Fill(ds_ARS, CallerVerifier.GetString2(-1144459750))
                DaO_.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
                DaO_.Fill(ds_ARS, CallerVerifier.GetString2(-1144106252))
            End If

            ' Only the first table is checked for rows. If the second table is empty, its Rows(0)
            ' below throws, which leads to the error message and a Nothing result.
            If ds_ARS.Tables(CallerVerifier.GetString2(-1144459750)).Rows.Count = 0 Then
                If showMessages Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144473566),
                                        CallerVerifier.GetString2(-1144043329),
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                End If
                Return Nothing
            End If

            ' Null columns in the first row of each table are replaced by defaults, so callers
            ' read those rows without null checks.
            DataAccess.FillNullColumnsWithDefaults(ds_ARS.Tables(CallerVerifier.GetString2(-1144459750)).Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(ds_ARS.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0), False)
            Return ds_ARS

        Catch ex As Exception
            If showMessages Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144042514) & ex.Message.ToString,
                                    CallerVerifier.GetString2(-1144101147),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
            End If
            Return Nothing
        Finally
            ds_ARS.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Formats the query text with recordId and also leaves it in AppHelper.LastReportPath. After
    ''' LoadRecordDataSet runs, that shared value holds this query rather than a path set by the
    ''' lookup handlers.
    ''' </summary>
    Public Shared Function BuildRecordQuery(recordId As Integer) As String
        AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1144472855), recordId)
        Return AppHelper.LastReportPath
    End Function

End Class
