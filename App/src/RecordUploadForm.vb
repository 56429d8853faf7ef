' Sends one request per phone number listed in a campaign log file and shows each result as a new
' grid row. The constructor stores a client code. The Load handler checks the feature permission,
' then fills dtLOGEnvio from a CSV chosen by that code, and the send handler walks those rows.
' Sending is an async loop on the UI thread that pumps messages between rows, so the Cancel
' handler can change CancelButton's text, which the loop checks before each row. Menu items rebind
' the note column or export the grid.
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Web
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordUploadForm
    ''' <summary>
    ''' Client code from the constructor; Load treats an empty value as missing and closes the form.
    ''' </summary>
    Private CodigoClienteSTR As String
    ''' <summary>
    ''' Rows read from the campaign CSV in Load; the send loop reads the phone number from each
    ''' row's "Nº" column.
    ''' </summary>
    Private dtLOGEnvio As DataTable


    ''' <summary>
    ''' An omitted ID_host leaves the code empty, which Load reports as an error.
    ''' </summary>
    Sub New(Optional ByVal ID_host As String = "")
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

        CodigoClienteSTR = ID_host


    End Sub

    Private Async Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        ' Only Yes proceeds, and No is the default button; No and Cancel both leave the form
        ' untouched.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Deseja realmente enviar {0} mensagens?"), dtLOGEnvio.Rows.Count), TranslationModule.Translate("ATENÇÃO"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

            ' The text must differ from the cancel marker, because the Finally block of an earlier
            ' run leaves "CANCELADO O ENVIO" here and the loop would otherwise stop on its first
            ' row.
            CancelButton.Visible = True
            CancelButton.Text = "ENVIANDO MENSAGEM!"
            Me.Refresh()
            SendButton.Enabled = False
            GridHelper.BindNoteColumn(DataGrid, GridView, True)
            GridView.Columns("ENVIADO").Width = 55


            Try


                DataImporter.LoadConfiguration()

                ' VB string comparison treats Nothing as equal to String.Empty, so unset values
                ' are caught too; Exit Sub still runs Finally, which restores the buttons.
                If DataImporter.ApiKey = String.Empty Then
                    GridHelper.ShowTimedAlert("Erro ao Tentar Puxar Token da API", 10000)
                    Exit Sub
                End If

                If DataImporter.ApiSecret = String.Empty Then
                    GridHelper.ShowTimedAlert("Erro ao tentar puxar usuário de login da API", 10000)
                    Exit Sub
                End If

                If DataImporter.SettingValue08 = String.Empty Then
                    GridHelper.ShowTimedAlert("Erro ao tentar puxar URL da API", 10000)
                    Exit Sub
                End If


                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ' One step per row: with 3 rows the bar reads 1, 2, 3 and is full at the last row,
                ' because it steps before the cancel check.
                ProgressBar.Properties.Maximum = dtLOGEnvio.Rows.Count
                ProgressBar.Properties.Minimum = 0

                ProgressBar.EditValue = 0
                Using clienteHttp As HttpClient = New HttpClient()
                ' Reused across rows: assigning "number" replaces the previous value, so ToString
                ' yields only number=<current value>, URL-encoded.
                Dim Parameter = HttpUtility.ParseQueryString(String.Empty)
                ' Headers are added once to this client and go with every request in the loop.
                clienteHttp.DefaultRequestHeaders.Add("instanceid", DataImporter.ApiKey)
                clienteHttp.DefaultRequestHeaders.Add("token", DataImporter.ApiSecret)


                For Each item As DataRow In dtLOGEnvio.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()

                    ' The DoEvents call above lets a Cancel click run, so stopping happens only
                    ' between rows and never during an awaited request.
                    If CancelButton.Text = TranslationModule.Translate("CANCELADO O ENVIO") Then
                        GridHelper.AddTimestampedLogRow("- Envio Cancelado", GridView, Nothing, String.Empty, False)
                        GridHelper.ShowErrorAlert("- Envio Cancelado", 5000)
                        Exit For
                    End If
                    ' The new grid row becomes the focused row, so each later FocusedRowHandle
                    ' call writes to it.
                    GridView.AddNewRow()

                    GridView.FocusedColumn = GridView.Columns("Número de Telefone")


                    GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Número de Telefone"), item("Nº"))

                    Parameter("number") = item("Nº")


                    ' No separator is added, so the query starts exactly where the configured URL
                    ' ends; with a setting ending in "?" and number 123, the URL ends in
                    ' "?number=123".
                    Dim urlEnviaMsg = DataImporter.SettingValue08 & Parameter.ToString
                    ' The body is empty; only the JSON content type header is sent with it.
                    Dim stringParaEnviarArmazenada = Encoding.UTF8.GetBytes("")
                    Dim resp_ As HttpResponseMessage

                    Using conteudoByteAFI = New ByteArrayContent(stringParaEnviarArmazenada)
                        conteudoByteAFI.Headers.ContentType = New System.Net.Http.Headers.MediaTypeHeaderValue("application/json")
                        resp_ = Await clienteHttp.PostAsync(urlEnviaMsg, conteudoByteAFI)
                    End Using

                    ' Only status 200 counts as sent; any other status writes the response text
                    ' into the phone cell and leaves ENVIADO unset.
                    If resp_.StatusCode = HttpStatusCode.OK Then
                        GridView.SetRowCellValue(GridView.FocusedRowHandle, "Número de Telefone", item("Nº") & " - ENVIADO")

                        Dim strTELEFONE As New List(Of String) From {
                                            "Segue suas informações de produtos para baixa de notas: " & AppHelper.EscapeQuotes(item("Nº")) & "."
                                        }
                        ' ENVIADO takes this call's Boolean result, not the HTTP outcome, which is
                        ' already shown in the phone cell.
                        If DataAccess2.RunScriptsWithProgressAndSql(AppHost, strTELEFONE, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) = True Then
                            GridView.SetRowCellValue(GridView.FocusedRowHandle, "ENVIADO", True)
                        Else
                            GridView.SetRowCellValue(GridView.FocusedRowHandle, "ENVIADO", False)

                        End If
                    Else
                        GridView.SetRowCellValue(GridView.FocusedRowHandle, "Número de Telefone", item("Nº") & " - ERRO AO ENVIAR: " & resp_.ToString)
                    End If

                    resp_.Dispose()

                    ' Commits the new row's values before the next row is added.
                    GridView.CloseEditor()
                    GridView.UpdateCurrentRow()
                    Application.DoEvents()

                Next
                End Using

                ' Restores the main grid's filter state when a main grid form is registered.
                If Not ServiceRegistry.GetMainGridForm() Is Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
                Me.Refresh()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("ENVIO FINALIZADO"), 5000)
            Catch ex As Exception
                ' Closes any open splash screen before the error alert is shown.
                SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert("ERRO AO TENTAR ENVIAR AS MENSAGENS : " & ex.Message.ToString, 10000)
            Finally
                CancelButton.Visible = False
                CancelButton.Text = "CANCELADO O ENVIO"
                SendButton.Enabled = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs before the form is shown: an unauthorised user or an empty client code gets a message
    ''' and the form is closed; otherwise the CSV is loaded, and SendButton is disabled when the
    ''' file has no rows.
    ''' </summary>
    Private Sub lerPlanilha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(237, "CAMPANHAS") = True Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Menu Não Autorizado >> ") & 237 & " - " & AppHelper.AppInfo, TranslationModule.Translate("ATENÇÃO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            If CodigoClienteSTR.Length > 0 Then
                AppHelper.LastReportPath = "CAMPANHA_" & CodigoClienteSTR
                ' The first argument is CAMPANHA_ plus the code, for example CAMPANHA_42 for code
                ' 42, and the same value stays in AppHelper.LastReportPath.
                dtLOGEnvio = DataAccess2.FillDataTable(AppHelper.LastReportPath, "LOG-ENVIOS.csv")
                If dtLOGEnvio IsNot Nothing AndAlso dtLOGEnvio.Rows.Count > 0 Then
                    SendButton.Text = String.Format("{0} ({1})", "REMOVE SELEÇÃO", dtLOGEnvio.Rows.Count)
                Else
                    SendButton.Enabled = False
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show("Não há envios para processar.", "ATENÇÃO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Erro! O Codigo do Cliente Não foi Definido."), TranslationModule.Translate("ATENÇÃO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            DataImporter.LoadConfiguration()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERRO AO TENTAR ACESSAR A CAMPANHA : " & ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub OK(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub LE_CLIENTES(sender As Object, e As EventArgs) Handles PreviewMenuItem.Click
        ' Passes False to rebind the note column for preview, while the send handler passes True.
        GridHelper.BindNoteColumn(DataGrid, GridView, False)
    End Sub

    Private Sub ExportarArquivo(sender As Object, e As EventArgs) Handles ExportFileMenuItem.Click
        GridHelper.ExportGridToFile(GridView, ProgressBar, Nothing, False, String.Empty, False)
    End Sub

    Private Sub ExportarParaExcel(sender As Object, e As EventArgs) Handles ExportXlsMenuItem.Click
        Try
            Dim arquivoXLS As String = AppHelper.ShowSaveFileDialog("Excel files (*.xlsx)|*.xlsx", String.Empty)
            ' An empty path stops without exporting.
            If arquivoXLS.Length = 0 Then Exit Sub
            GridView.ExportToXls(arquivoXLS)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERRO AO TENTAR EXPORTAR O ARQUIVO : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Only sets the marker text; the running loop reads it before its next row and stops there.
    ''' </summary>
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        CancelButton.Text = TranslationModule.Translate("CANCELADO O ENVIO")
        CancelButton.Visible = False
    End Sub


End Class
