' Drives a data-editor form. On load it checks a feature permission, then reads one settings row
' through either the SqlClient or the OleDb data layer and turns it into the starting state of two
' check boxes. The submit buttons pass the form's controls to PaymentGateway2.SubmitFormAsync. The
' table button deserializes service settings into _receiptInfo, the same field both submit calls
' pass on, and shows the exported table in a grid window. Other handlers open owned child windows
' and memo editors, copy or mail the request and response texts, and run a confirmed command for
' the current item on Alt+Shift+D, all writing built text into the shared
' AppHelper.LastReportPath.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Public NotInheritable Class DataEditorForm
    Inherits XtraForm

    Private Sub LoadForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 237 is checked first; when it is refused, the splash screen is closed before
            ' the error box so the box is not hidden behind it, and the form is asked to close.
            If MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(237) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                MyBase.Close()
            End If
            ' The second reference edit and its label are only ever made visible here, when the
            ' edit already holds text; an empty edit leaves their designer visibility as it is.
            If Me.ReferenceTwoTextEdit.Text.Length > 0 Then
                Me.ReferenceTwoTextEdit.Visible = True
                Me.ReferenceTwoLabel.Visible = True
            End If
            Dim sqlReader As SqlClient.SqlDataReader = Nothing
            Dim oleReader As OleDb.OleDbDataReader = Nothing
            Dim typeId, cycleValue As Integer
            Dim isEnabled As Boolean = False
            Dim extraFlag As Boolean
            ' Defaults used when the query fails: typeId 0, cycleValue -1 and isEnabled False,
            ' which later leave both check boxes unchecked.
            typeId = 0
            cycleValue = -1
            Try
                ' AppHelper.LastReportPath is a shared field reused as the query text: three
                ' qualified names from DataAccess.BuildQualifiedPath are joined with fixed
                ' fragments and the current RecordStatus.
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142072267), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142072296) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015881), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143015929) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015446), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142071833) & CStr(Me.RecordStatus) & CallerVerifier.GetString2(-1144100262)
                ' DataAccess.IsDirty chooses the data layer: True runs the text through the
                ' SqlClient reader, False through the OleDb reader of DataAccess2. Both branches
                ' read the same columns the same way.
                If DataAccess.IsDirty Then
                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, AppHelper.LastReportPath, True)
                    If sqlReader.HasRows Then
                        sqlReader.Read()
                        ' A zero in the first column means no cycle and stores -1; otherwise the
                        ' value comes from a second column, so a stored 0 there still yields 0
                        ' rather than -1.
                        If sqlReader(CallerVerifier.GetString2(-1143014935)) = 0 Then
                            cycleValue = -1
                        Else
                            cycleValue = sqlReader(CallerVerifier.GetString2(-1143014928))
                        End If
                        isEnabled = sqlReader(CallerVerifier.GetString2(-1144374668))
                        extraFlag = sqlReader(CallerVerifier.GetString2(-1144901818))
                        typeId = sqlReader(CallerVerifier.GetString2(-1142071929))
                    Else
                        ' No row found shows a warning and returns before the check boxes are set;
                        ' the Finally block still closes any open reader.
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                Else
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, AppHelper.LastReportPath, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        If oleReader(CallerVerifier.GetString2(-1143014935)) = 0 Then
                            cycleValue = -1
                        Else
                            cycleValue = oleReader(CallerVerifier.GetString2(-1143014928))
                        End If
                        isEnabled = oleReader(CallerVerifier.GetString2(-1144374668))
                        extraFlag = oleReader(CallerVerifier.GetString2(-1144901818))
                        typeId = oleReader(CallerVerifier.GetString2(-1142071929))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                End If
            Catch ex As Exception
                ' A query failure only shows a ten-second alert and then falls through with the
                ' default values above.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            Finally
                If sqlReader IsNot Nothing Then sqlReader.Close()
                If oleReader IsNot Nothing Then oleReader.Close()
            End Try
            ' A non-empty ActiveFilter overrides the loaded values and clears both check boxes.
            If Me.ActiveFilter.Length = 0 Then
                Me.PrimaryOptionCheckEdit.Checked = isEnabled
                Me.CycleCheckEdit.Checked = False
                If cycleValue > -1 Then
                    ' Worked cases: cycleValue -1 never checks the box; typeId 5 with cycleValue 0
                    ' checks it; typeId 1 with cycleValue 0 does not; typeId 1 with cycleValue 3
                    ' does.
                    If typeId = 2 Or typeId = 3 Or typeId = 5 Or typeId = 6 Or cycleValue > 0 Then
                        Me.CycleCheckEdit.Checked = True
                    End If
                End If
            Else
                Me.PrimaryOptionCheckEdit.Checked = False
                Me.CycleCheckEdit.Checked = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub CloseClicked(sender As Object, e As EventArgs)
        MyBase.Close()
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Alt+Shift+D only acts after the Yes answer; Cancel and No both do nothing, and No is
            ' the default button.
            If e.KeyCode = Keys.D And e.Alt = True And e.Shift = True Then
                If XtraMessageBox.Show(CallerVerifier.GetString2(-1142071957), CallerVerifier.GetString2(-1144000038), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' ViewMode 1 and 4 build the same command prefix; any other ViewMode leaves
                    ' LastReportPath holding whatever text it had before.
                    If Me.ViewMode = 1 Then
                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1142071612) & Me.ItemId.ToString
                    ElseIf Me.ViewMode = 2 Then
                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1142071705) & Me.ItemId.ToString
                    ElseIf Me.ViewMode = 3 Then
                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1142071806) & Me.ItemId.ToString
                    ElseIf Me.ViewMode = 4 Then
                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1142071612) & Me.ItemId.ToString
                    End If
                    ' The command runs with a 30 argument, and the notice appears only when the
                    ' returned status is above zero.
                    If DataAccess2.ExecuteWithStatus(AppHelper.LastReportPath, 30, False, False, True) > 0 Then
                        GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144505548))
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144508128) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnIdle(sender As Object, e As EventArgs)
    End Sub

    Private Sub OpenFirstHelp(sender As Object, e As EventArgs)
        FormLauncher.ShowMemoEditor(Me.ResponseMemoEdit)
    End Sub

    Private Sub ShowAbout(sender As Object, e As EventArgs)
        ' Despite the handler name, the only action is MainMenuHelper.SaveConfiguration.
        MainMenuHelper.SaveConfiguration()
    End Sub

    Private Sub OpenSecondHelp(sender As Object, e As EventArgs)
        FormLauncher.ShowMemoEditor(Me.RequestMemoEdit)
    End Sub

    Private Sub SyncRecords(sender As Object, e As EventArgs)
        Try
            ' Opens the folder from AppHelper.GetOrCreateFolder; any exception is discarded
            ' without a message.
            AppHelper.OpenDirectoryPath(AppHelper.GetOrCreateFolder)

        Catch
        End Try
    End Sub

    Private Sub OpenDetailWindow(sender As Object, e As EventArgs)
        Try
            ' A new NumberEntryForm bound to AmountEdit is created only when ActivateOwnedForm
            ' returns False, and it is added as an owned form so later lookups can find it.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1142071389), 0, String.Empty, CallerVerifier.GetString2(-1142071389), -1, Me.AmountEdit, Me.AmountEdit.EditValue, Nothing, False, False)
                Me.AddOwnedForm(entryForm)
                entryForm.Show()
            End If

        Catch
        End Try
    End Sub

    Private Async Sub RunSubmitTypeTwoAsync(sender As Object, e As EventArgs) Handles SubmitTypeTwoButton.Click
        ' The button stays disabled while the await runs so a second click cannot start a parallel
        ' submission; Finally re-enables it even after an exception.
        Me.SubmitTypeTwoButton.Enabled = False
        Dim result As Boolean = False
        Try
            ' Type 2 uses the second reference text and passes _receiptInfo as it currently
            ' stands, which RunLoadTableAsync reassigns.
            result = Await PaymentGateway2.SubmitFormAsync(2, _serviceId, _stage, ReferenceTwoTextEdit.Text, ViewMode, ItemId, _receiptInfo, Me, StatusLabel, StatusPictureEdit, RequestMemoEdit, ResponseMemoEdit, DetailMemoEdit)
        Catch ex As Exception
            ' The splash screen is closed here because the submit call may leave it open when it
            ' throws.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        Finally
            Me.SubmitTypeTwoButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as RunSubmitTypeTwoAsync, but it passes type 1 and the first reference text.
    ''' </summary>
    Private Async Sub RunSubmitTypeOneAsync(sender As Object, e As EventArgs) Handles SubmitTypeOneButton.Click
        Me.SubmitTypeOneButton.Enabled = False
        Dim result As Boolean = False
        Try
            result = Await PaymentGateway2.SubmitFormAsync(1, _serviceId, _stage, ReferenceOneTextEdit.Text, ViewMode, ItemId, _receiptInfo, Me, StatusLabel, StatusPictureEdit, RequestMemoEdit, ResponseMemoEdit, DetailMemoEdit)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        Finally
            Me.SubmitTypeOneButton.Enabled = True
        End Try
    End Sub

    Private Async Sub RunLoadTableAsync(sender As Object, e As EventArgs) Handles LoadTableButton.Click
        Me.LoadTableButton.Enabled = False
        Dim loaded As Boolean = False
        Try
            ' Looks up the settings JSON for _serviceId in TableLoader.ServicesTable and
            ' deserializes it with PaymentGateway2.JsonSettings, overwriting _receiptInfo before
            ' the export uses it.
            Dim settingsJson As String = SqlClauseBuilder.FindRowValue(TableLoader.ServicesTable, CallerVerifier.GetString2(-1144019153), _serviceId)
            _receiptInfo = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(settingsJson, PaymentGateway2.JsonSettings)
            Dim table As DataTable = Await PaymentGateway2.ExportTableByIdAsync(PaymentGateway2.GetProjectKey(ProjectId), _receiptInfo, ResponseMemoEdit, DetailMemoEdit)
            ' The grid window is created only when ActivateOwnedForm returns False; the fetched
            ' table is still passed to the constructor as its last argument.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144009653)) = False Then
                Dim gridForm As New DataGridForm23(String.Empty, CallerVerifier.GetString2(-1142076919), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, table)
                Me.AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        Finally
            ' The splash screen is closed on both success and failure, and the button is
            ' re-enabled, because both steps sit in Finally.
            SplashScreenManager.CloseForm(False)
            Me.LoadTableButton.Enabled = True
        End Try
    End Sub

    Private Sub ExportSelection(sender As Object, e As EventArgs)
        Try
            ' Stops with an alert only when both memo texts are empty; one non-empty text is
            ' enough to go on.
            If Me.RequestMemoEdit.Text.Length = 0 And Me.ResponseMemoEdit.Text.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144142113), 10000)
                Return
            End If
            Dim folder As String = AppHelper.GetOrCreateFolder()
            Dim attachments As String = String.Empty
            Dim filePath As String
            ' The license serial goes into both file names and into the mail text.
            Dim serial As String = LicenseManager.ReadLicenseSerial
            If Me.RequestMemoEdit.Text.Length > 0 Then
                filePath = AppHelper.CombinePathSegments(folder, CallerVerifier.GetString2(-1142071410) & serial & CallerVerifier.GetString2(-1144120764))
                If filePath.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(filePath, Me.RequestMemoEdit.Text, CallerVerifier.GetString2(-1144098366))
                    ' Attachments build a single string: the first path stands alone, and later
                    ' paths are appended after a separator, so two written files give path1,
                    ' separator, path2.
                    If attachments.Length > 0 Then
                        attachments = attachments & CallerVerifier.GetString2(-1144028248) & filePath
                    Else
                        attachments = filePath
                    End If
                End If
            End If
            If Me.ResponseMemoEdit.Text.Length > 0 Then
                filePath = AppHelper.CombinePathSegments(folder, CallerVerifier.GetString2(-1142071407) & serial & CallerVerifier.GetString2(-1144120764))
                If filePath.Length > 0 Then
                    AppHelper.WriteTextFileWithEncodingName(filePath, Me.ResponseMemoEdit.Text, CallerVerifier.GetString2(-1144098366))
                    If attachments.Length > 0 Then
                        attachments = attachments & CallerVerifier.GetString2(-1144028248) & filePath
                    Else
                        attachments = filePath
                    End If
                End If
            End If

            ' The note the user types is appended after the serial, and the combined text is
            ' stored in DataAccess.ControlTypeName and passed to SendMail in three argument
            ' positions.
            Dim note As String = InputBox(CallerVerifier.GetString2(-1144165289), CallerVerifier.GetString2(-1144165350), String.Empty, 300, 300)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142071451) & serial & CallerVerifier.GetString2(-1144108132) & note
            MailSender.SendMail(String.Empty, String.Empty, CallerVerifier.GetString2(-1144172394), String.Empty, String.Empty, CallerVerifier.GetString2(-1142087514) & serial, DataAccess.ControlTypeName, DataAccess.ControlTypeName, DataAccess.ControlTypeName, True, attachments, 0, True, True, False, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076684) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub PreviewText(sender As Object, e As EventArgs)
        FormLauncher.ShowTextWindow(Me.DetailMemoEdit.Text, False, 890, 700, String.Empty)
    End Sub

    Private Sub CopyFirstText(sender As Object, e As EventArgs)
        ' Copies the request memo; the confirmation uses ShowErrorAlert for five seconds.
        My.Computer.Clipboard.SetText(Me.RequestMemoEdit.Text)
        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142087581), 5000)
    End Sub

    Private Sub CopySecondText(sender As Object, e As EventArgs)
        My.Computer.Clipboard.SetText(Me.ResponseMemoEdit.Text)
        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142087581), 5000)
    End Sub

    Private Sub OpenChildForm(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142076449)) = False Then
                ' Opens a TransactionReportForm for ProjectId and ParentId, unless
                ' ActivateOwnedForm returns True; exceptions are discarded silently.
                Dim reportForm As New TransactionReportForm(Me.ProjectId, Me.ParentId)
                Me.AddOwnedForm(reportForm)
                reportForm.Show()
            End If

        Catch
        End Try
    End Sub

    Private Sub UpdateCheckText(sender As Object, e As EventArgs) Handles ToggleCheckEdit.CheckedChanged
        ' The caption switches between two strings with the checked state; IIf evaluates both
        ' strings on each change.
        Me.ToggleCheckEdit.Text = IIf(Me.ToggleCheckEdit.Checked, CallerVerifier.GetString2(-1144016164), CallerVerifier.GetString2(-1142087624))
    End Sub

    Private Sub OpenPreview(sender As Object, e As EventArgs)
        FormLauncher.ShowMemoEditor(Me.DetailMemoEdit)
    End Sub

    Private Sub OpenSecondDetailWindow(sender As Object, e As EventArgs)
        Try
            ' Uses the same lookup string as OpenDetailWindow for ActivateOwnedForm, but binds the
            ' entry form to SecondAmountEdit and its value.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then
                Dim entryForm As New NumberEntryForm(CallerVerifier.GetString2(-1144026147), 0, String.Empty, CallerVerifier.GetString2(-1144026147), -1, Me.SecondAmountEdit, Me.SecondAmountEdit.EditValue, Nothing, False, False)
                Me.AddOwnedForm(entryForm)
                entryForm.Show()
            End If

        Catch
        End Try
    End Sub

End Class
