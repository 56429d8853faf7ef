' Handles three toolbar actions of the record edit form: opening a detail form from data loaded by
' the identifier typed in SecondTextEdit, saving the record and running its follow-up steps, and
' transferring the client in _selectedId through a batch of SQL statements. Each action wraps its
' work in a Try and reports failures as timed alerts, so nothing escapes the async event handlers.
' Save and transfer share form state such as _selectedId, _query and _isDirty, and both refresh
' the main grid form's filter state when that form exists. DataAccess.IsDirty chooses between two
' families of queries and readers, one through SqlClient and one through OleDb.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Sends the SecondTextEdit text and _selectedId to LoadDataSetAsync. Any Nothing result shows
    ''' the billing-server-offline alert rather than opening a form.
    ''' </summary>
    Private Async Sub OpenChildForm2(sender As Object, e As ItemClickEventArgs)
        Try
            ' Only empty text is refused here; text made only of spaces still goes on to the
            ' loader.
            If String.IsNullOrEmpty(SecondTextEdit.Text) Then
                GridHelper.ShowTimedAlert($"Ingresar el NIF", 10000)
                Return
            End If

            Dim LoadedData As DataSet = Await DataImporter.LoadDataSetAsync(SecondTextEdit.Text, String.Empty, String.Empty, True, True, Nothing, Nothing, True, _selectedId, False, True)

            If LoadedData IsNot Nothing Then
                ' When ActivateOwnedForm returns True, no new form is built. Only a False result
                ' creates a DetailForm4 over the loaded DataSet.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144060990)) Then
                    Dim ResultForm As New DetailForm4(LoadedData)
                    ' As an owned form it is minimized and closed together with this form, which
                    ' is standard WinForms owner behaviour.
                    Me.AddOwnedForm(ResultForm)
                    ResultForm.Show()
                End If
            Else
                GridHelper.ShowTimedAlert($"El servidor de facturación no está en línea", 10000)
            End If
        Catch Failure As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) + Failure.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Commits the grid edit and validates the record first. After that it runs, in order, the
    ''' print or fallback step, the optional client sync, the state reset, totals, the main grid
    ''' refresh, the e-invoice send, and optionally a new item.
    ''' </summary>
    Private Async Sub OnSaveItemClickAsync(sender As Object, e As ItemClickEventArgs) Handles FifthBarButton.ItemClick
        Try
            ' The button stays disabled across the awaits so a second click cannot start an
            ' overlapping save. Finally enables it again on every path, including early exits and
            ' exceptions.
            FifthBarButton.Enabled = False
            ' CloseEditor pushes the open cell value into the row before UpdateCurrentRow posts
            ' it. If posting returns False, the whole save is skipped and only Finally runs.
            LinesGridView.CloseEditor()
            If LinesGridView.UpdateCurrentRow Then
                If Await RunValidationAsync() Then
                    _pendingChanges = False
                    ' These lists are emptied only after validation succeeds, so the next save
                    ' starts with both empty.
                    Items09.Clear()
                    TableLoader.LoadedRows.Clear()
                    RefreshColumnCaptions()
                    ' A line count above zero runs the print job for _selectedId. With zero lines,
                    ' _limitBySeries decides: False executes _query as a non-query, and True opens
                    ' the entry detail.
                    If _lineCount > 0 Then
                        ReportContext.PrintJobRunner.RunPrintJob(Me, _selectedId, _isNewRecord, False, True, Nothing, Nothing, True, True, True, True, String.Empty, String.Empty, Nothing, Nothing)
                    Else
                        If _limitBySeries = False Then
                            _query = "No hay albaranes válido para el cliente " + DataAccess.FalseText + " con la forma de pago " + CStr(_selectedId) + CallerVerifier.GetString2(-1144253922)
                            Dim ReturnCode As Integer = 0
                            DataAccess2.ExecuteNonQueryWithProgress(_query, String.Empty, ReturnCode, 30)
                        Else
                            OpenEntryDetail()
                        End If
                    End If

                    ' GetValue falls back to False when the setting is missing, and False does not
                    ' equal 1. So the sync runs only when the setting is stored as 1 and CardId is
                    ' non-zero.
                    If DataAccess.SettingsKey.GetValue("TraspasoAlbaranesCliente", False) = 1 And CardId <> 0 Then
                        ' ServerType 1 uploads through RemoteSync, and any other value goes to
                        ' WooCommerceSync. Both are called with _selectedId, 0 and False.
                        If DatabaseHelper.ServerType = 1 Then
                            RemoteSync.UploadRows(_selectedId, 0, False)
                        Else
                            WooCommerceSync.UpdateQuantityAsync(_selectedId, 0, False, Nothing)
                        End If
                    End If

                    ' These flags are cleared only after the print and sync steps. If either step
                    ' throws, control jumps to the Catch and both flags stay set.
                    Flag25 = False
                    _isDirty = False
                    ' The usage date recorded is the record's start date, not the current date.
                    LicenseManager.UpdateUsageDate(StartDateEdit.DateTime)
                    LoadTotals()

                    ' UpdateRowCaptions runs only when the main grid form exists and GridView06 is
                    ' set.
                    If ServiceRegistry.GetMainGridForm() IsNot Nothing Then
                        ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
                        If GridView06 IsNot Nothing Then UpdateRowCaptions()
                    End If
                    ' When there is an invoice code, a scalar query built around it must return
                    ' non-empty text before anything is sent. That text is what ProcessAsync
                    ' receives.
                    If _invoiceCode.Length > 0 Then
                        Dim QueryText As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142795721) + _invoiceCode.ToString + CallerVerifier.GetString2(-1144100262))
                        If QueryText.Length > 0 Then
                            ' This inner Try keeps a send failure away from the outer Catch, so
                            ' Number11 and the new-item step below still run.
                            Try
                                If Await DataImporter.ProcessAsync(QueryText, True, True) Then
                                    GridHelper.ShowWarningAlert($"Se ha enviado la factura al servidor de facturación", 5000)
                                End If
                            Catch [Error] As Exception
                                GridHelper.ShowTimedAlert($"Error no controlado al enviar el xml de factura electrónica a Facturae {[Error].Message.ToString}", 10000)
                            End Try
                        End If
                    End If

                    ' Number11 keeps the category as saved. SaveRecordAsync compares it with
                    ' CategoryLookUp2 on a later update and passes it to ProcessIdRecord when the
                    ' two differ.
                    Number11 = CInt(CategoryLookUp2.EditValue)
                    If FormLauncher.ShowDetails Then OnNewItemClick(Nothing, Nothing)
                End If
            End If
        Catch SaveError As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142795374) + SaveError.Message.ToString, 10000)
        Finally
            ' Runs on every exit path. Both lookup and button pairs are re-evaluated before the
            ' save button is enabled again.
            UpdateButtonEnabled(RegionLookUp, BrowseButton)
            UpdateButtonEnabled(StatusLookUp, ClearButton)
            FifthBarButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The guards come first: permission, duplicate code, an optional posted-invoice check, and
    ''' confirmation of any existing information. Then come the name lookup, a second confirmation,
    ''' an optional send of the name, and a statement batch whose success closes the form.
    ''' </summary>
    Private Async Sub OnTransferItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            ' A refusal shows the menu number 6 and AppInfo and stops before any query runs.
            If Not MainMenuHelper.IsFeatureAllowed(6, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate($"No tiene permisos para ejecutar la opción en el menú ") + CStr(6) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' A True result ends the transfer here without any further message from this method.
            If ValidateDuplicateCode(_selectedId) Then Return
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480246), False) = 1 Then
                ' With the setting at 1, a single Factucab row for this client with Contab=1 and
                ' TFactu=0 is enough to refuse the transfer. For client 42 the filter ends in
                ' CodiClie=42.
                If DataAccess2.ExecuteScalarBool($"SELECT TOP 1 Contab FROM Factucab WHERE Contab=1 AND TFactu=0 AND CodiClie={_selectedId.ToString}") Then
                    XtraMessageBox.Show(TranslationModule.Translate($"Ya se traspasó al sistema contable alguna factura del cliente a esta empresa"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

            ' DefaultBackgroundPath is spliced in six times between fixed fragments and the client
            ' id. An empty result from ConcatenateColumn means there is nothing to confirm.
            _query = CallerVerifier.GetString2(-1144043470) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144043021) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144043094) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1143944052) + _selectedId.ToString + CallerVerifier.GetString2(-1144051193)
            Dim ExistingInfo As String = DataAccess2.ConcatenateColumn(_query, CallerVerifier.GetString2(-1144120393), False)
            If ExistingInfo.Length > 0 Then
                ' Button2 makes No the default. No and Cancel both stop the transfer, because only
                ' Yes continues.
                If XtraMessageBox.Show(CallerVerifier.GetString2(-1142796488) + ExistingInfo + $"{vbCrLf}{vbCrLf}¿Desea continuar con el proceso?{vbCrLf}{vbCrLf}Si responde afirmativamente se generará un resguardo que contendrá las facturas detalladas y las que no, y su importe total", CallerVerifier.GetString2(-1144075163), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Return
                End If
            End If

            Dim RecordCount As Integer = 0
            ' The count query is also left in the shared DataAccess.ControlTypeName, which
            ' replaces whatever that field held before.
            If _countInvoices Then
                DataAccess.ControlTypeName = "SELECT COUNT(*) AS Cant FROM FACTUCAB WHERE CODICLIE=" + _selectedId.ToString + CallerVerifier.GetString2(-1144100262)
                RecordCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If

            Dim ResolvedName As String = String.Empty
            Try
                _query = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath("NOMBRE", CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144050806) + DataAccess.BuildQualifiedPath("NIF", CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143420158) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262)

                ' IsDirty selects the SqlClient reader, otherwise the OleDb reader on
                ' DataAccess2's connection string is used. Both read only the first row and close
                ' the reader in Finally even when a read throws.
                If DataAccess.IsDirty Then
                    Dim SqlReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _query, True)
                    Try
                        ' With no rows, ResolvedName stays empty. The prompt then omits the client
                        ' line and the name is not sent.
                        If SqlReader.HasRows Then
                            SqlReader.Read()
                            ResolvedName = SqlReader(CallerVerifier.GetString2(-1144110634))
                            Dim SecondaryValue As String = SqlReader(CallerVerifier.GetString2(-1143419659))
                        End If
                    Finally
                        SqlReader.Close() : SqlReader = Nothing
                    End Try
                Else
                    Dim OleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _query, True)
                    Try
                        If OleReader.HasRows Then
                            OleReader.Read()
                            ResolvedName = OleReader(CallerVerifier.GetString2(-1144110634))
                            Dim SecondaryValue As String = OleReader(CallerVerifier.GetString2(-1143419659))
                        End If
                    Finally
                        OleReader.Close() : OleReader = Nothing
                    End Try
                End If
            Catch Failure As Exception
                ' A lookup failure only raises an alert, and the transfer goes on with an empty
                ' name.
                GridHelper.ShowTimedAlert($"Error no controlado al cargar el nombre " + Failure.Message.ToString, 10000)
            End Try
            Dim Message As String = String.Empty
            ' With a resolved name N, the prompt opens with a line naming N and a line break
            ' before the question. Without a name, only the question is shown.
            If ResolvedName.Length > 0 Then Message = $"Se va a traspasar el cliente {ResolvedName} a la nueva empresa {vbCrLf}"
            If XtraMessageBox.Show(Message + $"¿ Confirmar el proceso de traspaso{vbCrLf} de la factura a contabilidad ?", TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                If ResolvedName.Length > 0 Then
                    Try
                        ' A False result shows its warning and stops the transfer. An exception,
                        ' however, only raises an alert and lets the statements below run.
                        If Await DataImporter.ProcessAsync(ResolvedName, True, True) Then
                            GridHelper.ShowWarningAlert($"Se ha enviado el cliente  {ResolvedName}" + CallerVerifier.GetString2(-1144107535), 5000)
                        Else
                            GridHelper.ShowWarningAlert($"El cliente  {ResolvedName}" + CallerVerifier.GetString2(-1144107535), 5000)
                            Return
                        End If
                    Catch LoadError As Exception
                        GridHelper.ShowTimedAlert($"Error no controlado al enviar el xml de factura electrónica a Facturae {LoadError.Message.ToString}", 10000)
                    End Try
                End If

                ' The statements run in list order as one batch. Both branches share the statement
                ' built around fragment -1143421807, the two Text06 statements and the same
                ' five-statement tail keyed on _selectedId.
                Dim Statements As New List(Of String)
                If DataAccess.IsDirty Then
                    ' Example for client 42: rows with TFactu=0 and CodiClie=42 get TFactu=3 and
                    ' an empty Verifacti. After that, the TFactu=0 guard at the top no longer
                    ' matches them.
                    Statements.Add($"UPDATE Factucab SET TFactu=3, Verifacti='' WHERE TFactu=0 AND CodiClie={_selectedId.ToString}" + CallerVerifier.GetString2(-1144100262))
                    ' The Cloud-only statement comes second in this branch but fourth in the other
                    ' one.
                    If CStr(FormLauncher.CodeChars(1)) = "Cloud" Then
                        Statements.Add(CallerVerifier.GetString2(-1142677297) + _selectedId.ToString + CallerVerifier.GetString2(-1144350345) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    End If
                    Statements.Add(CallerVerifier.GetString2(-1143421807) + _selectedId.ToString + CallerVerifier.GetString2(-1143421859) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1144253916) + Text06 + CallerVerifier.GetString2(-1144253943) + _selectedId.ToString + CallerVerifier.GetString2(-1144253922))
                    Statements.Add(CallerVerifier.GetString2(-1144251236) + Text06 + CallerVerifier.GetString2(-1142796254) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142677126) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142677197) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676957) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676483) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676605) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676664) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676727) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                Else
                    Statements.Add(CallerVerifier.GetString2(-1142676239) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676123) + _selectedId.ToString + CallerVerifier.GetString2(-1144253922))
                    Statements.Add(CallerVerifier.GetString2(-1142675841) + _selectedId.ToString + CallerVerifier.GetString2(-1144153456))
                    If CStr(FormLauncher.CodeChars(1)) = "Cloud" Then
                        Statements.Add(CallerVerifier.GetString2(-1142675671) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    End If
                    Statements.Add(CallerVerifier.GetString2(-1143421807) + _selectedId.ToString + CallerVerifier.GetString2(-1143421859) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1144253916) + Text06 + CallerVerifier.GetString2(-1144253943) + _selectedId.ToString + CallerVerifier.GetString2(-1144253922))
                    Statements.Add(CallerVerifier.GetString2(-1144251236) + Text06 + CallerVerifier.GetString2(-1142796254) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142675312) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142796260) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1142795948) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676957) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676483) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676605) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676664) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                    Statements.Add(CallerVerifier.GetString2(-1142676727) + _selectedId.ToString + CallerVerifier.GetString2(-1144100262))
                End If
                ' The count statement is added last, and only when counting is on and at least one
                ' invoice was found. A count of zero adds nothing.
                If _countInvoices And RecordCount > 0 Then Statements.Add(CallerVerifier.GetString2(-1142795641) + RecordCount.ToString + CallerVerifier.GetString2(-1144100262))
                ' Passes 30 and mode 2 to the batch runner. On False nothing below runs and the
                ' form stays open.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, Statements, 30, Nothing, 2, False, EditItem01, CallerVerifier.GetString2(-1144024499), ProgressBar01, True, String.Empty) Then
                    ' Log code 6 is written only after the transfer batch succeeds, while codes 4
                    ' and 5 belong to insert and update.
                    MainMenuHelper.WriteLog(6, ProductSearchLookUp.Text)
                    SalesReports.ProcessIdRecord(CInt(CategoryLookUp2.EditValue))
                    If DataAccess.IsDirty Then
                        ExportHelper.LogSessionFlag(False)
                        ExportHelper.LogSessionState(False)
                    End If
                    If ServiceRegistry.GetMainGridForm() IsNot Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
                    ' Both flags change before Close is called, so any closing logic that reads
                    ' them already sees the new values.
                    _closeWithoutPrompt = True
                    _isDirty = False
                    Close()
                End If
            End If
        Catch ValidationError As Exception
            ' Any exception not caught by the inner Try blocks, including one from the batch
            ' runner, ends here with an alert, and the form stays open.
            GridHelper.ShowTimedAlert($"Error no controlado al traspasar el cliente " + ValidationError.Message.ToString, 10000)
        End Try
    End Sub
End Class
