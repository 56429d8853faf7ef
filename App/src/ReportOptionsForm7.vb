' Lets the user choose a company and branch plus group, subgroup and unit filters, then either
' previews a report or opens a printable grid, both fed by one SQL string. Load checks access to
' routine 106 and sets the defaults. genSql joins fixed query text, a branch clause driven by the
' bPesquisaArquivos button's Tag and TabIndex, and the filter clause from Filtros, which maps each
' combo's text to a code through Xlcab. DataAccess.ControlTypeName is shared state, written by
' Load, by the preview and by printing.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public Class ReportOptionsForm7
    ''' <summary>
    ''' Branch handed in by the caller. When it is non-empty, Load stores it on the button, so the
    ''' SQL is built with a branch clause from the start.
    ''' </summary>
    Private filial As String
    Private tipo As Integer
    Private bautorizado As Boolean = False
    Sub New(Optional ByVal filialInicial As String = "")
        InitializeComponent()
        filial = filialInicial
    End Sub
    ''' <summary>
    ''' Runs before the user can act. It sets the defaults that genSql and Filtros depend on, so it
    ''' must complete before either button is used.
    ''' </summary>
    Private Sub ReportOptionsForm7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Without permission the user is told and Close is requested. The statements after the
            ' If still run during this Load.
            If Not MainMenuHelper.IsFeatureAllowed(106, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Usuário não tem permissão para acessar à rotina: ") & 106 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Atenção!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The group starts at the translated "(CTD) CAIXAS". Xlcab therefore finds a code, and
            ' Filtros adds a group filter by default, while subgroup and unit start empty and add
            ' nothing.
            cbGrupo.EditValue = TranslationModule.Translate("(CTD) CAIXAS")
            cbSubGrupoA.EditValue = String.Empty
            cbUnidade.EditValue = String.Empty
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142289288)
            bPesquisaArquivos.Text = String.Format("Filtrar os movimentos do [{0}]", TranslationModule.Translate("Clique aqui para selecionar a Empresa e Filial"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' The button doubles as selection state. Tag holds the branch text, and TabIndex 0
            ' means genSql adds no branch clause.
            bPesquisaArquivos.Tag = String.Empty
            bPesquisaArquivos.TabIndex = 0

            ' The constructor default is an empty string, so a form opened without a branch skips
            ' this block and keeps TabIndex 0.
            If filial.Length > 0 Then
                bPesquisaArquivos.Tag = filial
                bPesquisaArquivos.TabIndex = 1
                bPesquisaArquivos.Text = String.Format("[{0}]: Clique aqui para selecionar os períodos", TranslationModule.Translate("Clique aqui para selecionar a Empresa e Filial"))
            End If

            ' The parameter group that chooses a custom report layout is kept only when both
            ' conditions hold. In that case tbFiliais is prefilled with a path built from the user
            ' name, which the preview later loads.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "GERENTE" Then
                tbFiliais.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "(1, 2, 4, 40, 44, 45, 46)")
            Else
                grupoParametros.Visible = False
            End If

        Catch ex As Exception
            ' Errors are shown as a timed alert for 10000 ms instead of stopping the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In a Finally block, so the form's captions are translated even when the setup above
            ' fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub sbVisualizar_Click(sender As Object, e As EventArgs) Handles sbVisualizar.Click
        ' The OperationCanceledException handler below is deliberately empty: Filtros has already
        ' shown its message before throwing. Exit Sub inside this Try still runs Finally, so the
        ' cursor is restored.
        Try
            Me.Cursor = Cursors.WaitCursor
            ' VB's And evaluates both sides. This is fine because Load always sets Tag to a
            ' string, and the check blocks only when a branch is expected (TabIndex 1) but Tag is
            ' empty.
            If bPesquisaArquivos.Tag.ToString.Length = 0 And bPesquisaArquivos.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Local do arquivo não foi selecionado pelo usuário"), TranslationModule.Translate("Atenção!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim dt As New DataTable
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "GERENTE" Then
                ' The same conditions as in Load choose the layout file in tbFiliais. If it cannot
                ' be loaded and returns Nothing, nothing is previewed and no message is given.
                Dim xrendpersonalizado As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout(tbFiliais.Text, False)
                If xrendpersonalizado IsNot Nothing Then
                    dt = DataAccess2.FillDataTable(genSql(), CallerVerifier.GetString2(-1144192324))
                    xrendpersonalizado.DataSource = dt
                    TranslationModule.TranslateReport(xrendpersonalizado)
                    XtraReportPreviewExtensions.ShowPreview(xrendpersonalizado)
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Visualizar PDF"))
                End If
            Else

                Dim bts As New EmployeeListReport
                ' The SQL is also stored in the shared DataAccess.ControlTypeName before the table
                ' is filled from it.
                DataAccess.ControlTypeName = genSql()
                dt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144192324))
                bts.DataSource = dt
                TranslationModule.TranslateReport(bts)
                XtraReportPreviewExtensions.ShowPreview(bts)
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("Visualizar PDF"))
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Every unit contributes a fragment from BuildDisplayText, given a code, a label and a feature
    ''' flag, between fixed fragments. The branch clause and Filtros are then appended. Filtros can
    ''' throw OperationCanceledException, which passes straight through to the calling click
    ''' handler.
    ''' </summary>
    Private Function genSql() As String

        Dim ssql As String = CallerVerifier.GetString2(-1142173196) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), "(CTD) CAIXAS", MainMenuHelper.FeatureOneEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), "(FD) FRASCOS", MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317358), "(GFA) GARRAFA", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316990), "(KG) KILOGRAMA", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317130), "(L) LITRO", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1142277134), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1142276952), MainMenuHelper.FeatureFiveEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316300), "(PR) PARES", MainMenuHelper.FeatureSixEnabled, String.Empty) &
                        CallerVerifier.GetString2(-1142250607)

        ' Worked case: with TabIndex 0 nothing is added for the branch. With TabIndex 1 and Tag
        ' "X", the result is fixed fragment, then "X", then fixed fragment, followed by the filter
        ' text.
        Return CStr(ssql & IIf(bPesquisaArquivos.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143850921) & bPesquisaArquivos.Tag & CallerVerifier.GetString2(-1144051193)) & Filtros())
    End Function

    ''' <summary>
    ''' The combo's EditValue is compared with translated labels. It matches only when the combo
    ''' shows the same translated text. The result is a code, or an empty string meaning no filter
    ''' at that level.
    ''' </summary>
    Private Function Xlcab(ByVal e As ComboBoxEdit) As String
        Select Case e.EditValue
            Case TranslationModule.Translate("TODAS")
                Return CallerVerifier.GetString2(-1144921618)
            Case TranslationModule.Translate("(CTD) CAIXAS")
                Return CallerVerifier.GetString2(-1144367957)
            Case TranslationModule.Translate("(FD) FRASCOS")
                Return CallerVerifier.GetString2(-1144316631)
            Case TranslationModule.Translate("(GFA) GARRAFA")
                Return CallerVerifier.GetString2(-1144317358)
            Case TranslationModule.Translate("(KG) KILOGRAMA")
                Return CallerVerifier.GetString2(-1144316990)
            Case TranslationModule.Translate("(L) LITRO")
                Return CallerVerifier.GetString2(-1144317130)
            Case TranslationModule.Translate("(MÇ) MAÇO")
                Return CallerVerifier.GetString2(-1144316650)
            Case TranslationModule.Translate("(UN) UNIDADE")
                Return CallerVerifier.GetString2(-1144316245)
            Case TranslationModule.Translate("(PR) PARES")
                Return CallerVerifier.GetString2(-1144921638)
            Case Else
                ' An empty or unknown value gives an empty string. Filtros treats that as "level
                ' not chosen".
                Return String.Empty
        End Select
    End Function


    ''' <summary>
    ''' Builds the extra WHERE conditions from the three combos. The checkboxes choose an exact
    ''' match (=) or from-this-code-up (&gt;=).
    ''' </summary>
    Private Function Filtros() As String
        Try
            Dim aexp As String = String.Empty
            Dim xSubGrupoA As String
            Dim xUnidade As String
            xSubGrupoA = String.Empty
            xUnidade = String.Empty
            aexp = Xlcab(cbGrupo)
            xSubGrupoA = Xlcab(cbSubGrupoA)
            xUnidade = Xlcab(cbUnidade)
            ' Levels are hierarchical. Subgroup or unit needs a group, and unit also needs a
            ' subgroup. On a violation the message is shown and the query is not run.
            If (xSubGrupoA.Length > 0 Or xUnidade.Length > 0) And aexp.Length = 0 Then
                ' The message is shown here and the exception tells both click handlers to stop
                ' silently, so no query runs.
                XtraMessageBox.Show(TranslationModule.Translate("Foi selecionado o código do cliente e descrição não, ou o inverso!"), TranslationModule.Translate("Atenção!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            ElseIf xUnidade.Length > 0 And xSubGrupoA.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Foi selecionado o código do cliente e descrição não, ou o inverso!"), TranslationModule.Translate("Atenção!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            Dim retorno As String
            If aexp.Length > 0 Then
                ' For example, a chosen group with ckGrupo checked gives " AND Grupo =" followed
                ' by that group's code. Unchecked, it gives " AND Grupo >=" and the code.
                retorno = " AND Grupo" & IIf(ckGrupo.Checked, " =", " >=") & aexp
            Else
                ' With no group there are no filters at all. The checks above already guarantee
                ' that subgroup and unit are then empty.
                Return String.Empty
            End If
            ' Subgroup and unit add a fixed fragment, their code, then the operator picked by
            ' their own checkbox.
            If xSubGrupoA.Length > 0 Then retorno += CallerVerifier.GetString2(-1144066343) & xSubGrupoA & IIf(ckSubGrupoA.Checked, " =", " >=")
            If xUnidade.Length > 0 Then retorno += CallerVerifier.GetString2(-1144066343) & xUnidade & IIf(ckUnidade.Checked, " =", " >=")
            Return retorno

        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            ' Any other failure silently drops every filter, so the query runs unfiltered.
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Uses the same branch check and SQL as the preview, but shows the rows in a grid window
    ''' instead of a report.
    ''' </summary>
    Private Sub sbImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If bPesquisaArquivos.Tag.ToString.Length = 0 And bPesquisaArquivos.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Local do arquivo não foi selecionado pelo usuário"), TranslationModule.Translate("Atenção!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            DataAccess.ControlTypeName = genSql()
            Dim dialogoComp As New List(Of String)
            ' The only dialog option passed to the grid window, offering printer selection.
            dialogoComp.Add("Impressoras")
            ' When a window with this name is already open it is only activated. It keeps the
            ' query it was created with, so the newly built SQL is not applied to it.
            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then
                ' Opened with the SQL just stored in the shared DataAccess.ControlTypeName, at
                ' 1024 by 728.
                Dim xForm As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Titulo"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, dialogoComp, Nothing, Nothing)
                Me.AddOwnedForm(xForm)
                xForm.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the checkbox label in step with its state. The state later picks = or &gt;= in
    ''' Filtros.
    ''' </summary>
    Private Sub ckGrupo_EditValueChanged(sender As Object, e As EventArgs) Handles ckGrupo.EditValueChanged
        AppHelper.UpdateCheckLabel(ckGrupo)
    End Sub

    Private Sub ckSubGrupoA_EditValueChanged(sender As Object, e As EventArgs) Handles ckSubGrupoA.EditValueChanged
        AppHelper.UpdateCheckLabel(ckSubGrupoA)
    End Sub

    Private Sub ckUnidade_EditValueChanged(sender As Object, e As EventArgs) Handles ckUnidade.EditValueChanged
        AppHelper.UpdateCheckLabel(ckUnidade)
    End Sub

    Private Sub bPesquisaArquivos_Click(sender As Object, e As EventArgs) Handles bPesquisaArquivos.Click
        ' Modal dialog that receives the button itself. genSql and both action handlers later read
        ' the button's Tag and TabIndex.
        Dim xForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, bPesquisaArquivos, TranslationModule.Translate("Clique aqui para selecionar a Empresa e Filial"), Nothing)
        AddOwnedForm(xForm)
        xForm.ShowDialog()
    End Sub

    Private Sub tbSairFiltroAdicional_Click(sender As Object, e As EventArgs) Handles tbSairFiltroAdicional.Click
        ' Lets the user browse for the custom layout file. The current text is passed in, and the
        ' returned value replaces it, which is the path the preview loads.
        tbFiliais.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), tbFiliais.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

End Class
