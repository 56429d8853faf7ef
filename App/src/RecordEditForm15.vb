' Records a payment against the monthly charge(s) passed in as a selection string. Load first
' checks the lock count, then reads the charge's owner and amount into recordOwnerId and
' QuantityEdit, and only then fills the owner details and lookups. While editing, the amount is
' split between QuantityEdit and TotalEdit, and BalanceEdit holds their sum. Save validates, asks
' for confirmation, then in one transaction inserts a header row, one or two item rows, an update
' and a link row. It keeps the new id in newRecordId, which the click handler uses for printing
' once the save succeeds.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditForm15
    ''' <summary>
    ''' Reused by every query the form builds, so it always holds the most recent statement text.
    ''' </summary>
    Private sqlText As String
    ''' <summary>
    ''' Raw selection from the constructor. It is spliced unchanged into the lookup, lock and link
    ''' statements.
    ''' </summary>
    Private selectedIds As String
    ''' <summary>
    ''' Only used to count the selected entries for HeaderEdit.
    ''' </summary>
    Private selectedIdParts() As String
    Private idList As New List(Of Integer)

    ''' <summary>
    ''' Result of the lock query at load; a value above 1 closes the form.
    ''' </summary>
    Private lockCount As Integer
    ''' <summary>
    ''' Owner of the loaded charge. It stays 0 when no row is found or the read fails, which
    ''' disables saving.
    ''' </summary>
    Private recordOwnerId As Integer
    ''' <summary>
    ''' Set by SaveRecord from SCOPE_IDENTITY and read afterwards by the click handler to print the
    ''' saved record.
    ''' </summary>
    Private newRecordId As Integer

    ''' <summary>
    ''' With the default empty selection, Load shows the "choose at least one" message and closes
    ''' the form.
    ''' </summary>
    Public Sub New(Optional selection As String = "")
        InitializeComponent()
        Me.selectedIds = selection
    End Sub
    ''' <summary>
    ''' Each failure path below closes the splash screen before showing its message. Every Exit Sub
    ''' still runs the Finally, so the form is always translated.
    ''' </summary>
    Private Sub RecordEditForm15_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If selectedIds.Length > 0 Then

                'carrego os assinalados
                Me.selectedIdParts = selectedIds.ToString().Replace("'", String.Empty).Replace(CallerVerifier.GetString2(-1144100262), String.Empty).Split(",")
                HeaderEdit.EditValue = Me.selectedIdParts.Length

                Me.sqlText = "select 1 from Contas_Pagar (nolock) where Mnt_id = " & selectedIds & " for json auto"
                ' The count is read on the shared connection with a 30-second timeout. A result of
                ' 0 or 1 lets loading continue.
                Me.lockCount = DataAccess.QueryIntOnConnection(Me.sqlText, DataAccess.Connection, 30)
                If Me.lockCount > 1 Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("Um outro usuário está inserindo uma despesa para o participante deste cadastro" & vbCrLf & "(usuário(s) lockado(s):{0}: {1}" & vbCrLf & vbCrLf & "Tente acessar a tela novamente assim que o outro usuário em questão finalizar a inserção desta despesa"), Me.lockCount, "Cadastro Participante"), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End If

                Try
                    Me.sqlText = "select * from DTX1 where PK_MENSALIDADE = " & selectedIds & ""
                    ' Uses the shared DataAccess reader, so the Finally below must close it and
                    ' set it to Nothing before any other code reuses that slot.
                    DataAccess.CurrentReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Me.sqlText, True)
                    If DataAccess.CurrentReader.HasRows Then
                        DataAccess.CurrentReader.Read()
                        Me.recordOwnerId = CInt(DataAccess.CurrentReader.Item("FK_ALUNO"))
                        ' Rounds to two places with midpoint away from zero, so a stored 10.125
                        ' becomes 10.13 instead of banker's 10.12. SubtitleEdit keeps this
                        ' original amount as the target that the payment split must sum to.
                        QuantityEdit.EditValue = Convert.ToDecimal(Math.Round(DataAccess.CurrentReader.Item("VALOR"), 2, MidpointRounding.AwayFromZero)) 'valor cobrado e pago da mensalidade
                        SubtitleEdit.EditValue = QuantityEdit.EditValue
                    End If
                Catch
                    ' Any read or conversion error leaves the owner at 0, which makes the check
                    ' after this block disable saving.
                    Me.recordOwnerId = 0
                    QuantityEdit.EditValue = 0 'valor cobrado e pago da mensalidade
                    SubtitleEdit.EditValue = 0 'valor cobrado e pago da mensalidade
                Finally
                    If DataAccess.CurrentReader IsNot Nothing Then
                        DataAccess.CurrentReader.Close()
                        DataAccess.CurrentReader = Nothing
                    End If
                End Try
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Você deve escolher pelo menos 1 mensalidade para pagar"), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()
                Exit Sub
            End If

            ' Unlike the earlier failures, the form stays open here but Save is disabled, so
            ' nothing can be written without a valid owner.
            If Me.recordOwnerId = 0 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Erro ao buscar mensalidade deste participante"), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If

            ' The selection and the owner id are combined into one filter, and the number of
            ' matching ids is shown in HeaderValueEdit.
            Me.sqlText = "select Id from Cadastro_Aluno where Mnt_id = " & selectedIds & CallerVerifier.GetString2(-1144490706) & CStr(Me.recordOwnerId) & CallerVerifier.GetString2(-1144490748)
            Me.idList = DataAccess2.ReadIntList(Me.sqlText)
            HeaderValueEdit.EditValue = Me.idList.Count

            ' Order matters here. UpdateBalance needs QuantityEdit from above, and
            ' LoadOwnerDetails computes SecondCodeEdit from CodeEdit minus QuantityEdit, so both
            ' must run after the charge is read.
            UpdateBalance()
            LoadOwnerDetails()
            LoadLookUps()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert("*Erro 805764643" & vbCrLf & ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Sets today's date and time text, then binds the three lookups. Each lookup's source string
    ''' is built into its Tag first, and that Tag is then passed to the binder.
    ''' </summary>
    Private Sub LoadLookUps()
        Try
            DateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
            LimitEdit.EditValue = AppHelper.GetTimeOfDayText()
            OwnerLookUp.Tag = CallerVerifier.GetString2(-1144490251) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(OwnerLookUp, CStr(OwnerLookUp.Tag), CallerVerifier.GetString2(-1144101327), "descricao_conta", String.Empty, False, 12)
            ' Restores a previously saved choice for the account lookup, so the user may not need
            ' to pick it again.
            GridHelper.ApplySavedLookUpValue(OwnerLookUp, CallerVerifier.GetString2(-1144490413))

            KindLookUp.Tag = CallerVerifier.GetString2(-1144490446) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(KindLookUp, CStr(KindLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            ' Built from exactly the same pieces as KindLookUp, so both lookups list the same
            ' source.
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1144490446) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            ' Cleared so no payment method is preselected. ValidateInput then requires a method
            ' exactly when TotalEdit is nonzero.
            CategoryLookUp.EditValue = DBNull.Value
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the owner fields from one row selected by recordOwnerId. With no owner, it clears the
    ''' fields and sets CodeEdit to 0.
    ''' </summary>
    Private Sub LoadOwnerDetails()
        Try
            If recordOwnerId > 0 Then
                Me.sqlText = CallerVerifier.GetString2(-1144490123) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144294767) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), "___________") &
                    CallerVerifier.GetString2(-1144294569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), "___________") &
                    CallerVerifier.GetString2(-1144490200) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144490230) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), "___________") &
                    CallerVerifier.GetString2(-1144490215) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489835) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489905) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489928) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489489) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489517) & recordOwnerId.ToString() & CallerVerifier.GetString2(-1144100262)
                ' The rest of this method reads only the first row, even if more rows are
                ' returned.
                Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Me.sqlText, True)
                If reader.HasRows Then
                    reader.Read()
                    ' If any column is missing or null, the fields already set keep their values,
                    ' later ones stay unchanged, and only an alert is shown.
                    Try
                        TitleEdit.Text = CStr(reader.Item(CallerVerifier.GetString2(-1144102463)))
                        ReferenceEdit.Text = CStr(reader.Item(CallerVerifier.GetString2(-1144489263)))
                        TagEdit.Text = CStr(reader.Item(CallerVerifier.GetString2(-1144489298)))
                        InfoEdit.Text = CStr(reader.Item(CallerVerifier.GetString2(-1144489285)))
                        NameEdit.Text = CStr(reader.Item(CallerVerifier.GetString2(-1144489292)))
                        CountEdit.Text = CStr(reader.Item(CallerVerifier.GetString2(-1144489344)))
                        ReferenceEdit.Tag = reader.Item(CallerVerifier.GetString2(-1144354951))
                        KindLookUp.EditValue = reader.Item(CallerVerifier.GetString2(-1144293780))
                        CodeEdit.EditValue = reader.Item(CallerVerifier.GetString2(-1144489327))
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                    End Try
                Else
                    ' No matching row: the fields are blanked, ReferenceEdit.Tag gets the same
                    ' placeholder used in the query, and the user is warned.
                    TitleEdit.Text = String.Empty
                    ReferenceEdit.Text = String.Empty
                    TagEdit.Text = String.Empty
                    InfoEdit.Text = String.Empty
                    NameEdit.Text = String.Empty
                    CountEdit.Text = String.Empty
                    ReferenceEdit.Tag = "___________"
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                reader.Close()
                reader = Nothing
            Else
                ReferenceEdit.Text = String.Empty
                TagEdit.Text = String.Empty
                InfoEdit.Text = String.Empty
                NameEdit.Text = String.Empty
                CountEdit.Text = String.Empty
                ReferenceEdit.Tag = "___________"
                ' With CodeEdit at 0, the Finally below makes SecondCodeEdit equal to minus the
                ' charge amount.
                CodeEdit.EditValue = 0.0#
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path. For example, CodeEdit 150 and QuantityEdit 100 give
            ' SecondCodeEdit 50.
            SecondCodeEdit.EditValue = (CodeEdit.EditValue - QuantityEdit.EditValue)
        End Try
    End Sub
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' Disabled while saving to block a second click, and re-enabled in the Finally
            ' whatever the outcome.
            SaveButton.Enabled = False
            ' Reset so printing only uses an id produced by this save.
            newRecordId = 0

            If SaveRecord() Then
                ReportContext.PrintState.PrintRecord(Me, newRecordId, False, True, True, True, True)
                ' The grid is refreshed and the form closed only when that grid form exists.
                ' Otherwise the form stays open after printing.
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then
                    ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' The checks run in a fixed order. The first one that fails shows its message and returns
    ''' False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(OwnerLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Preencha o código do plano de contas a ser utilizado"), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            'descricao/historico da despesa
            If Not GridHelper.ValidateLookUpEdit(KindLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Preencha a descrição/historico da despesa"), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            'valor cobrado > 0
            If QuantityEdit.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Valor cobrado/gerado/recebido não pode ser zero. Não faria sentido gerar uma despesa de valor zero"), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            'forma de pagamento
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) And TotalEdit.EditValue = 0 Then
                XtraMessageBox.Show("Preencha a forma de pagamento desta despesa", "Erro ao registrar despesa", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) And TotalEdit.EditValue > 0 Then
                XtraMessageBox.Show("Preencha a forma de pagamento desta despesa", "Erro ao registrar despesa", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            'validaçao de valores registrados
            If BalanceEdit.EditValue <> SubtitleEdit.EditValue Then
                XtraMessageBox.Show("Os valores de desconto e pagamento precisão ser o mesmo", "Erro ao registrar despesa", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Function SaveRecord() As Boolean
        Try
            ' This value of the shared sentinel blocks saving before any validation or prompt.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("Usuário não identificado"), TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If ValidateInput() = False Then
                Return False
            End If
            ' Only Yes proceeds; both No and Cancel return False without touching the database.
            If XtraMessageBox.Show(TranslationModule.Translate("Confirma pagamento das mensalidades(s) selecionada(s)?"), TranslationModule.Translate("Registro Despesa Benefícios"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then
                Return False
            End If

            Dim cnt As New SqlConnection(DataAccess.ConnectionString)
            Dim cmm As New SqlCommand

            If cnt.State = ConnectionState.Closed Then cnt.Open()
            ' Every statement below runs on this transaction, so any failure rolls back all
            ' inserts together.
            Dim trans As SqlTransaction = cnt.BeginTransaction
            cmm.Connection = cnt
            cmm.Transaction = trans

            Try
                Dim nfce_ultnum As String = String.Empty
                Dim max_num_trans As Integer = 0

                ' The next title number for the selected account is the current maximum plus one,
                ' or 1 when there are none because of the isnull. A maximum of 41 gives 42.
                Me.sqlText = "select isnull(max(NumeroTitulo),0) from Contas_Pagar (nolock) where FK_PAIS = " & OwnerLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                cmm.CommandText = Me.sqlText
                max_num_trans = CInt(cmm.ExecuteScalar)
                max_num_trans = max_num_trans + 1

                Me.sqlText = "select isnull(max(nomeNota),0) from Itens_Recebe_Pagar (nolock) where FK_PAI = " & OwnerLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                cmm.CommandText = Me.sqlText
                ' The last note number is read as text and written into the header unchanged, with
                ' no increment.
                nfce_ultnum = CStr(cmm.ExecuteScalar)

                Dim intoto As String = CallerVerifier.GetString2(-1144488351)
                Dim cminto As String = Me.recordOwnerId.ToString & CallerVerifier.GetString2(-1144066343) & OwnerLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(DateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & LimitEdit.Text & CallerVerifier.GetString2(-1144252568) & nfce_ultnum & CallerVerifier.GetString2(-1144016215) & max_num_trans.ToString
                ' Adds the notes text to both the column list and the value list, so the header
                ' insert includes it.
                AppHelper.AppendFieldToLists(NotesMemo.Text, CallerVerifier.GetString2(-1144488434), intoto, cminto, True, False, False)
                Me.sqlText = intoto & "values (" & cminto & CallerVerifier.GetString2(-1144100262)
                ' SCOPE_IDENTITY returns the id of the row inserted by this batch, and it becomes
                ' newRecordId.
                cmm.CommandText = Me.sqlText & "; select CAST(SCOPE_IDENTITY() AS int)"
                newRecordId = CInt(cmm.ExecuteScalar)

                ' The item, update and link statements run only when a header id came back. The
                ' commit below runs either way.
                If newRecordId > 0 Then
                    intoto = CallerVerifier.GetString2(-1144488417)
                    ' The first item row stores the description lookup and the charged amount,
                    ' with the decimal separator normalized for SQL.
                    cminto = newRecordId.ToString & CallerVerifier.GetString2(-1144066343) & KindLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(QuantityEdit.EditValue))
                    Me.sqlText = intoto & "values (" & cminto & CallerVerifier.GetString2(-1144100262)
                    cmm.CommandText = Me.sqlText
                    cmm.ExecuteNonQuery()

                    ' A second item row is written only when a payment method was chosen. It holds
                    ' TotalEdit's amount.
                    If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                        intoto = CallerVerifier.GetString2(-1144488417)
                        cminto = newRecordId.ToString & CallerVerifier.GetString2(-1144066343) & CategoryLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(TotalEdit.EditValue))
                        Me.sqlText = intoto & "values (" & cminto & CallerVerifier.GetString2(-1144100262)
                        cmm.CommandText = Me.sqlText
                        cmm.ExecuteNonQuery()
                    End If

                    Me.sqlText = CallerVerifier.GetString2(-1144488018) & newRecordId.ToString & CallerVerifier.GetString2(-1144504135) & newRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                    cmm.CommandText = Me.sqlText
                    cmm.ExecuteNonQuery()

                    ' Links the new record to the selected charge(s) using the raw selection
                    ' string.
                    Me.sqlText = "insert into Relacao_Mensalidades_Lancamentos ( Lnc_id, Mnt_id ) values(" & newRecordId.ToString & ", " & selectedIds & ")"
                    cmm.CommandText = Me.sqlText
                    cmm.ExecuteNonQuery()
                End If

                trans.Commit()

                ' Runs after the commit, inside the same Try.
                SalesReports.ProcessRecordCount(CInt(OwnerLookUp.EditValue))

                GridHelper.ShowWarningNotice(String.Empty)
                Return True

            Catch ex As Exception
                ' Undoes every insert and update made on this transaction before showing the
                ' error.
                trans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Erro ao registrar despesa"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                ' The connection is closed whether the save committed or rolled back.
                cnt.Close()
            End Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Keeps BalanceEdit as the sum of the two payment amounts. If either value cannot be
    ''' converted, BalanceEdit falls back to 0 and an alert is shown.
    ''' </summary>
    Private Sub UpdateBalance()
        Try
            BalanceEdit.EditValue = Convert.ToDecimal(QuantityEdit.EditValue) + Convert.ToDecimal(TotalEdit.EditValue)
        Catch ex As Exception
            BalanceEdit.EditValue = 0
            GridHelper.ShowTimedAlert("Valores informados não são válidos: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' When ApplyCheck is on, TotalEdit becomes the remainder of the charge, so the two amounts
    ''' still add up to SubtitleEdit. For example, a charge of 100 with 70 entered here sets
    ''' TotalEdit to 30.
    ''' </summary>
    Private Sub QuantityEdit_EditValueChanged(sender As Object, e As EventArgs) Handles QuantityEdit.EditValueChanged
        Try
            If ApplyCheck.Checked Then TotalEdit.EditValue = Convert.ToDecimal(SubtitleEdit.EditValue) - Convert.ToDecimal(QuantityEdit.EditValue)
            UpdateBalance()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Valores informados não são válidos: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors the QuantityEdit handler: when ApplyCheck is on, QuantityEdit becomes
    ''' SubtitleEdit minus the value entered here, and the balance is then recomputed.
    ''' </summary>
    Private Sub TotalEdit_EditValueChanged(sender As Object, e As EventArgs) Handles TotalEdit.EditValueChanged
        Try
            If ApplyCheck.Checked Then QuantityEdit.EditValue = Convert.ToDecimal(SubtitleEdit.EditValue) - Convert.ToDecimal(TotalEdit.EditValue)
            UpdateBalance()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Valores informados não são válidos: " & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
