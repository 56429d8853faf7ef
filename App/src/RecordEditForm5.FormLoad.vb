' Runs the form's Load handler. The handler checks feature rights, reads two table schemas and
' many registry settings to set up grids, masks, labels and window position, then opens either a
' blank new record or the record in _selectedId through ShowPage. ShowPage resets state, loads
' related rows with LoadRowValues, fills the form controls from a query and calls BindGrid to load
' and lay out the grid; its Finally block then refreshes totals, captions, the blocked badge and
' access rules. Shared fields such as _selectedId, _isLoading, _isDirty, Numbers1 and Amounts1
' carry state between these steps, so the lists are cleared before LoadRowValues appends to them.
' Small helpers swallow exceptions silently, while the main loaders show a ten-second alert.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Wall-clock duration of the last Load handler run. It is set in the handler's Finally block
    ''' and shown, rounded to three decimals, in the host form's status item.
    ''' </summary>
    Dim _loadElapsed As TimeSpan
    ''' <summary>
    ''' When True, ApplyPanelVisibility locks the date and billing editors and forces the panel
    ''' visible through Flag30 Or _isReadOnly; it also keeps the Load handler from showing
    ''' MainTabPage.
    ''' </summary>
    Private _isReadOnly As Boolean
    ''' <summary>
    ''' Any non-empty value makes the Load handler place the form 30 pixels right of and below its
    ''' stored position. It is read with .Length, so it is expected to hold a string by the time the
    ''' form loads.
    ''' </summary>
    Private _callerName As String

    ''' <summary>
    ''' Shows or hides the date, lookup and action group together. In read-only mode the start date,
    ''' date picker and billing lookup are disabled whatever isVisible is, so they appear but cannot
    ''' be edited. Errors are swallowed.
    ''' </summary>
    Private Sub ApplyPanelVisibility(ByVal isVisible As Boolean)
        Try
            InfoLabel01.Visible = isVisible
            DatePicker01.Visible = isVisible
            LookUpSelector01.Visible = isVisible
            InfoLabel02.Visible = isVisible
            ActionButton01.Visible = isVisible
            If _isReadOnly Then
                StartDateEdit.Enabled = False
                DatePicker01.Enabled = False
                BillingLookUp.Enabled = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Without the "atdAcessar" right on feature 211, the five remark, search and status controls
    ''' are hidden. Nothing here shows them again, so when the right is granted they keep their
    ''' designer visibility.
    ''' </summary>
    Private Sub HideRestrictedControls()
        Try
            If Not MainMenuHelper.IsFeatureAllowed(211, "atdAcessar") Then
                TitleLabel2.Visible = False
                RemarkTextEdit.Visible = False
                StatusLabel.Visible = False
                SearchTextEdit2.Visible = False
                ActionButton032.Visible = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Applies the password policy to seven editors, each call gated by isConfigured, a feature
    ''' flag and Not Flag27. The first five share FeatureThreeEnabled, and the last two use
    ''' FeatureFourEnabled and FeatureSevenEnabled. Both Load and ShowPage call this last, so
    ''' showing another record reapplies it.
    ''' </summary>
    Private Sub ApplyControlAccess(ByVal isConfigured As Boolean)
        Try
            ' The guard reads the global MainMenuHelper.IsConfigured rather than the parameter, so
            ' when the global is False nothing changes even if True was passed.
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ApplyPasswordPolicy(TextEditor04, isConfigured, MainMenuHelper.FeatureThreeEnabled, Not Flag27)
            AppHelper.ApplyPasswordPolicy(TextEditor05, isConfigured, MainMenuHelper.FeatureThreeEnabled, Not Flag27)
            AppHelper.ApplyPasswordPolicy(TextEditor06, isConfigured, MainMenuHelper.FeatureThreeEnabled, Not Flag27)
            AppHelper.ApplyPasswordPolicy(OwnerTextEdit, isConfigured, MainMenuHelper.FeatureThreeEnabled, Not Flag27)
            AppHelper.ApplyPasswordPolicy(TextEditor07, isConfigured, MainMenuHelper.FeatureThreeEnabled, Not Flag27)
            AppHelper.ApplyPasswordPolicy(TextEditor08, isConfigured, MainMenuHelper.FeatureFourEnabled, Not Flag27)
            AppHelper.ApplyPasswordPolicy(LocationTextEdit, isConfigured, MainMenuHelper.FeatureSevenEnabled, Not Flag27)
            ' A trial license with Flag27 off always shows LookUpEditor03; otherwise the editor is
            ' visible only while FeatureThreeEnabled is off. The And does not short-circuit, so
            ' both operands are evaluated.
            If MainMenuHelper.IsTrialLicense And Not Flag27 Then
                LookUpEditor03.Visible = True
            Else
                LookUpEditor03.Visible = Not MainMenuHelper.FeatureThreeEnabled
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' ShowPage clears _isDirty again in its Finally block, so this flag only lasts until the next
    ''' record is shown.
    ''' </summary>
    Public Sub MarkRefreshPending()
        _isDirty = True
    End Sub
    ''' <summary>
    ''' The order of steps matters. Record01 and Record02 must be read before Controls1, the blank
    ''' arrays and the column layouts are built from them. Text09 and Text08 must be set before
    ''' ShowPage passes them to FillControlsFromReader. The Finally block runs even if the Try fails
    ''' part-way, so core tables, status, access rules, translation, focus and timing are always
    ''' applied.
    ''' </summary>
    Private Sub RefreshPageData(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim startTime As Date = Now
        Try
            ' Without the access right on feature 6, the splash is closed, an error with the
            ' feature number is shown, Flag31 is set and Close is requested. Close does not return
            ' from this handler, so the remaining steps still run.
            If Not MainMenuHelper.IsFeatureAllowed(6, "atdAcessar") Then
                SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate("Usuário não permitido") & 6 & "! " & AppHelper.AppInfo, TranslationModule.Translate("Erro"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Flag31 = True : Me.Close()
            End If
            ' Without the edit right, the bar button is hidden, and a new record is refused with
            ' the same error and a close request. Existing records can still be opened without
            ' that button.
            If Not MainMenuHelper.IsFeatureAllowed(6, "atdEdicao") Then
                SeventhBarButton.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                If _isNewRecord2 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Usuário não permitido") & 6 & "! " & AppHelper.AppInfo, TranslationModule.Translate("Erro"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Flag31 = True : Me.Close()
                End If
            End If
            ' The caption is replaced only when the sentinel matches and the eighth CodeChars
            ' entry equals "Sim".
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "Sim" Then
                NinthBarButton2.Caption = "(Cadastrado por último)"
            End If
            HideRestrictedControls()
            Flag28 = False
            Cursor = Cursors.WaitCursor
            ' The group row colour comes from a colour name in the registry, defaulting to
            ' "LavenderBlush". Color.FromName does not throw on an unknown name and returns a
            ' colour whose ARGB value is zero.
            MainGridView.Appearance.GroupRow.ForeColor = Drawing.Color.FromName(CStr(DataAccess.SettingsKey.GetValue("ServicoColorirClientesGruposCor", "LavenderBlush")))
            AddHandler RepoSearchLookUp1.CloseUp, AddressOf OnFindFilterCloseUp
            ' The related-row lists start empty at load; ShowPage clears them again before each
            ' fill.
            Numbers1.Clear() : Amounts1.Clear()
            Record01 = DataAccess2.GetTableSchema(Text06)
            ' A schema without fields stops the load with an error, and _closeWithoutPrompt is set
            ' before Close is requested.
            If Record01.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Usuário não possui colunas configuradas para sua visão"), TranslationModule.Translate("Erro"), MessageBoxButtons.OK, MessageBoxIcon.Error) : _closeWithoutPrompt = True : Me.Close()
            End If
            ' Text08 is passed unchanged to FillControlsFromReader in ShowPage.
            Text08 = "2"
            ' The Count of Controls1 later sizes Items02, Items03 and Items04.
            Controls1 = GridHelper.CollectFormControls(Me, Record01)
            FormLauncher.ApplyParentColors(NameTextEdit)
            FormLauncher.ApplyParentColors(CodeTextEdit)
            ServiceRegistry.SetRecordEditForm5(Me)
            MainMenuHelper.GetEditionName()
            ' The panel is shown when either Flag30 or read-only mode is set.
            ApplyPanelVisibility(Flag30 Or _isReadOnly)
            Record02 = DataAccess2.GetTableSchema(Text11)
            ' Each call pairs a setting name with a field of the item schema Record02. These calls
            ' must run before BindGrid, which applies the column layout from Record02.
            GridHelper.SetColumnLayoutValue("PedidosExibirItensDataFaturamento", "dtFaturamento", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensEnderecoLogistica", "linx_prod.idEndereco", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensEnderecoLogisticaTexto", "prodEndTexto", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensQtdSeparada", "quantidade_separada", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensStatusSeparacao", "statusSeparacao", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensQtdConferida", "qtd_conf", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensDataSeparacao", "dataSeparacao", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensStatusSeparacaoUsuario", "statuSeparacaoUsuario", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensStatusConferenciaUsuario", "statusConferenciaUsuario", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensStatusFaturamentoVendasUsuario", "statusFaturamentoVendasUsuario", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensStatusFaturamentoLogisticaUsuario", "statusFaturamentoLogisticaUsuario", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensOrdemExpedicao", "ordemExpedicao", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensOrdemExpedicao", "ordemExpedicao", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirItensSequenciaPicking", "ordemSepararTransito", Record02)
            GridHelper.SetColumnLayoutValue("PedidosExibirCamposOperadores", "idEmbalador", Record02)
            GridHelper.SetColumnLayoutValue("PedidosFiscalFinalDtHORegFimFatTransportadoraMostrarSeparador", "idSeparador1", Record02)
            GridHelper.SetColumnLayoutValue("PedidosFiscalFinalDtHORegFimFatTransportadoraMostrarConferente", "idConferente1", Record02)
            GridHelper.SetColumnLayoutValue("PedidosFiscalFinalDtHORegFimFatTransportadoraMostrarBaixadorEstoque", "baixadoPor", Record02)
            GridHelper.SetColumnLayoutValue("PedidosFiscalFinalDtHORegFimFatTransportadoraMostrarFaturador", "faturado_por", Record02)
            ' The values from FormLauncher are applied only when non-empty. ProductCode and
            ' WarehouseCode target the same setting name, so when both are set the WarehouseCode
            ' call runs last.
            If FormLauncher.ProductCode.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensCodigoBarras", FormLauncher.ProductCode, Record02)
            If FormLauncher.ProductName.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensUsuarioExclusao", FormLauncher.ProductName, Record02)
            If FormLauncher.SupplierCode.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensDataHoraExclusao", FormLauncher.SupplierCode, Record02)
            If FormLauncher.SupplierName.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensUsuarioSeparacao", FormLauncher.SupplierName, Record02)
            If FormLauncher.WarehouseCode.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensCodigoBarras", FormLauncher.WarehouseCode, Record02)
            If FormLauncher.LocationCode.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensUsuarioBloqueioEstoqueSN", FormLauncher.LocationCode, Record02)
            If FormLauncher.BatchNumber.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensUsuarioBloqueioEstoqueDH", FormLauncher.BatchNumber, Record02)
            If FormLauncher.SerialNumber.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensUsuarioDesbloqueioEstoqueSN", FormLauncher.SerialNumber, Record02)
            If FormLauncher.Remarks.Length > 0 Then GridHelper.SetColumnLayoutValue("PedidosExibirItensUsuarioDesbloqueioEstoqueDH", FormLauncher.Remarks, Record02)
            Items10.Clear()
            Items10.Add("pedidosCobrancaValor")
            ' The stored value is converted with CBool; the default False keeps fixed column
            ' widths.
            MainGridView.OptionsView.ColumnAutoWidth = CBool(DataAccess.SettingsKey.GetValue("ServicoLayoutAjustarAutoLarguraColunas", False))
            ' One blank string per field of Record02.
            Items05 = DataAccess.CreateBlankStrings(Record02.Fields.Count) : Items06 = DataAccess.CreateBlankStrings(Record02.Fields.Count)
            ' Restores the saved bounds, with 1075 and 1000 as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 1075, 1000)
            ' Stored Left and Top plus 30 each. With the defaults of 200 and 200 the form opens at
            ' 230, 230.
            If Flag04 Or _callerName.Length > 0 Then Left = CInt(DataAccess.SettingsKey.GetValue("ServicoAtendimento" & Name & "Left", 200) + 30) : Top = CInt(DataAccess.SettingsKey.GetValue("ServicoAtendimento" & Name & "Top", 200) + 30)
            ' The mask is "n" followed by ColorSchemeIndex, so an index of 2 gives "n2", a number
            ' with two decimals. SumValues rounds to the same precision.
            SupplierTextEdit.Properties.Mask.EditMask = "n" & FormLauncher.ColorSchemeIndex.ToString
            MainCalcEdit.Properties.Mask.EditMask = "n" & FormLauncher.ColorSchemeIndex.ToString
            PriceTextEdit.Properties.Mask.EditMask = "n" & FormLauncher.ColorSchemeIndex.ToString
            UnitTextEdit.Properties.Mask.EditMask = "n" & FormLauncher.ColorSchemeIndex.ToString
            QuantityTextEdit3.Properties.Mask.EditMask = "n" & FormLauncher.ColorSchemeIndex.ToString
            EmailTextEdit.Properties.Mask.EditMask = "n" & FormLauncher.ColorSchemeIndex.ToString
            TextEditor01.Properties.Mask.EditMask = "n" & FormLauncher.ColorSchemeIndex.ToString
            ' An empty CityName hides the tab page instead of giving it a blank title.
            If FormLauncher.CityName.Length > 0 Then HistoryTabPage.Text = FormLauncher.CityName Else HistoryTabPage.PageVisible = False
            NoticeLabel.Text = FormLauncher.PostalCode
            ReferenceLabel.Text = FormLauncher.CountryCode
            StatusLabel.Text = FormLauncher.CurrencyCode
            ' An empty label text hides the lookup that goes with it.
            If NoticeLabel.Text.Length = 0 Then BillingLookUp.Visible = False
            If ReferenceLabel.Text.Length = 0 Then ReferenceLookUp.Visible = False
            If StatusLabel.Text.Length = 0 Then ProfileLookUp.Visible = False
            ConfirmButton.Visible = FormLauncher.IsExported
            ' For customer code and customer name, an empty value hides both the label and the
            ' lookup; otherwise the label shows the value.
            If FormLauncher.CustomerCode.Length = 0 Then
                CustomerCodeLabel.Visible = False
                LookUp1.Visible = False
            Else
                CustomerCodeLabel.Visible = True
                CustomerCodeLabel.Text = FormLauncher.CustomerCode
                LookUp1.Visible = True
            End If
            If FormLauncher.CustomerName.Length = 0 Then
                GetLabel4.Visible = False
                LookUp2.Visible = False
            Else
                GetLabel4.Visible = True
                GetLabel4.Text = FormLauncher.CustomerName
                LookUp2.Visible = True
            End If
            RenderPrimaryTags()
            ClearInputs()
            UpdateVisibility()
            ' Items04 is filled by FillControlsFromReader and read back by FillControlValues in
            ' ShowPage, so it must match Controls1 in length.
            Items03 = DataAccess.CreateBlankStrings(Controls1.Count) : Items02 = DataAccess.CreateBlankStrings(Controls1.Count) : Items04 = DataAccess.CreateBlankStrings(Controls1.Count)
            ' Built from the table name and Record01's fields, then passed to
            ' FillControlsFromReader for every record shown.
            Text09 = SqlClauseBuilder.BuildArrayValueList(Text06, Record01.Fields, True)
            ' The menu items are enabled only when the sentinel matches and the first CodeChars
            ' entry is "Sim". With any other sentinel they keep their designer state.
            If MainMenuHelper.SentinelValue = 784512 Then
                If FormLauncher.CodeChars(0) = "Sim" Then
                    MenuItem01.Enabled = True : SecondMenuBarItem.Enabled = True
                Else
                    MenuItem01.Enabled = False : SecondMenuBarItem.Enabled = False
                End If
            End If
            ' The marker text "Novo, não carregar" in the second CodeChars entry hides the summary
            ' group.
            If FormLauncher.CodeChars(1) = "Novo, não carregar" Then SetSummaryVisible(False)
            ' Each of these four settings defaults to "Sim" when it is absent.
            Text29 = CStr(DataAccess.SettingsKey.GetValue("c9ide", "Sim"))
            Text30 = CStr(DataAccess.SettingsKey.GetValue("c10ide", "Sim"))
            Text31 = CStr(DataAccess.SettingsKey.GetValue("c17ide", "Sim"))
            Text32 = CStr(DataAccess.SettingsKey.GetValue("c18ide", "Sim"))
            ' The inner Try keeps a failure while reading these settings or opening the port from
            ' aborting the rest of the load. The port is opened only when the setting is True.
            Try
                _poleDisplayPortName = CStr(DataAccess.SettingsKey.GetValue("Ultimo7blPedidosPesquisa", String.Empty))
                _usePoleDisplay = CBool(DataAccess.SettingsKey.GetValue("AtendimentoCarregarListaPedidosRapidamente", False))
                If _usePoleDisplay Then OpenPoleDisplayPort()
            Catch
            End Try
            ' The And does not short-circuit, so all three conditions are evaluated.
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty And DataAccess.IsAutoStartEnabled Then ExtraBarItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            If FormLauncher.ActiveFilterCount > 0 And DataAccess.IsDirty And Not (Flag30 Or _isReadOnly) Then MainTabPage.PageVisible = True
            LoadPageNumbers()
            ' A new record is shown with id 0 and then LoadRecord is called. An existing record is
            ' shown through ShowPage, whose BindGrid(True) call skips LoadRecord.
            If _isNewRecord2 Then
                CheckBox01.Visible = True
                Text = String.Format("Novo atendimento - {0}", Text05)
                FifthBarButton.Caption = TranslationModule.Translate("Quantidade de pedidos")
                ShowPage(0) : LoadRecord()
            Else
                CheckBox01.Visible = False
                FifthBarButton.Caption = TranslationModule.Translate("Quantidade de pedidos")
                ShowPage(_selectedId)
            End If
            SyncTargetEnabled(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Atendimento: " & ex.Message.ToString, 10000)
        Finally
            TableLoader.LoadCoreTables(False)
            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
            ApplyControlAccess(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            Text26 = CStr(DataAccess.SettingsKey.GetValue("servico-atd-abas", String.Empty))
            ' An empty setting splits into a list holding one empty string, not an empty list.
            Items01 = Text26.Split(";").ToList
            Cursor = Cursors.Arrow
            CategoryLookUp2.Select()
            _loadElapsed = Now.Subtract(startTime)
            ' For example, 1.23456 seconds is shown as 1.235, using the current culture's decimal
            ' separator.
            My.Forms.AppHost.LoadTimeBarItem.Caption = Math.Round(_loadElapsed.TotalSeconds, 3).ToString
        End Try
    End Sub
    ''' <summary>
    ''' ActionButton02 is hidden whatever isVisible is.
    ''' </summary>
    Private Sub SetSummaryVisible(ByVal isVisible As Boolean)
        GetTextBox1.Visible = isVisible : CustomerTextEdit.Visible = isVisible : HelpLabel.Visible = isVisible : ActionButton02.Visible = False
    End Sub
    ''' <summary>
    ''' Uses the SQL Server reader when DataAccess.IsDirty is True and the OLE DB reader otherwise.
    ''' Each row appends column 0 to Numbers1 and column 1 to Amounts1. Nothing is cleared here, so
    ''' callers clear both lists first, as ShowPage does. Errors are swallowed.
    ''' </summary>
    Private Sub LoadRowValues()
        'Carregar pedidos
        Try
            ' The query text goes into the shared DataAccess.ControlTypeName, which other methods
            ' also overwrite. It reads _selectedId, so that field must be set before this call.
            DataAccess.ControlTypeName = "SELECT idRel FROM pedidosRelacao WHERE idVendedor = " & _selectedId.ToString & " ORDER BY dtCarteira"
            If DataAccess.IsDirty Then
                Dim sqlReader As System.Data.SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If sqlReader.HasRows Then
                    Do While sqlReader.Read
                        Numbers1.Add(CInt(sqlReader(0))) : Amounts1.Add(CDec(sqlReader(1)))
                    Loop
                End If
                sqlReader.Close()
            Else
                Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    Do While oleReader.Read
                        Numbers1.Add(CInt(oleReader(0))) : Amounts1.Add(CDec(oleReader(1)))
                    Loop
                End If
                oleReader.Close()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Shows the record pagePageId after resetting inputs and lists. It then loads related rows,
    ''' fills the controls, and binds the grid without calling LoadRecord. The Finally block
    ''' refreshes totals, captions, columns, the badge, access rules and button states even when
    ''' loading fails.
    ''' </summary>
    Private Sub ShowPage(ByVal pageId As Int32)
        Try
            ClearInputs()
            Items11.Clear()
            Numbers1.Clear() : Amounts1.Clear()
            ' Set before LoadRowValues, whose query reads _selectedId.
            _selectedId = pageId
            LoadRowValues()
            ' Items11 holds either the id as text or the marker "Novo, não carregar" for a new
            ' record.
            If pageId > 0 Then
                Items11.Add(CStr(pageId))
            Else
                Items11.Add("Novo, não carregar")
            End If
            ' With Text05 = "X" and id 42, the title becomes "Atendimento - X - 42".
            Text = String.Format("{0} - {1}", String.Format("Atendimento - {0}", Text05), _selectedId)
            'Carregar dados do cliente
            DataAccess2.FillControlsFromReader(Items04, Text09, Text08, CInt(_selectedId.ToString), String.Empty, 10, Nothing)
            ' _isLoading is True only while control values, the JSON state and the category are
            ' loaded. The Finally block also resets it, so an exception cannot leave it set.
            _isLoading = True
            'Carregar conteudo
            GridHelper.FillControlValues(0, Me, Controls1, Items04)
            LoadFormFromJson()
            ' Number11 takes the category id only for an existing record whose category lookup
            ' validates; otherwise it is 0.
            If GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) And pageId > 0 Then Number11 = CInt(CategoryLookUp2.EditValue) Else Number11 = 0
            _isLoading = False
            BindGrid(True)
            If GridView06 IsNot Nothing Then UpdateRowCaptions()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Atendimento: " & ex.Message.ToString, 10000)
        Finally
            ' _isDirty is cleared after every attempt, whether or not it succeeded.
            _isDirty = False
            _isLoading = False
            LoadTotals()
            RefreshColumnCaptions()
            LoadColumns()
            UpdateStatusBadge()
            ApplyControlAccess(MainMenuHelper.IsConfigured)
            UpdateButtonEnabled(RegionLookUp, BrowseButton)
            UpdateButtonEnabled(StatusLookUp, ClearButton)
            ' For an existing record, an invalid LookUpEditor03 value shows a ten-second reminder
            ' that the current quantity was not saved.
            If Not GridHelper.ValidateLookUpEdit(LookUpEditor03, String.Empty, False, False) And Not _isNewRecord2 Then GridHelper.ShowTimedAlert(TranslationModule.Translate("Sua quantidade atual de pedidos não foi salva! Se deseja alterá-la, deve-se salvar o pedido!"), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Counts this record's rows where blocado_por is set and uses the result as a Boolean to bold
    ''' the bar button and switch its tooltip. For id 0 or below nothing changes, so the previous
    ''' appearance remains.
    ''' </summary>
    Private Sub UpdateStatusBadge()
        Try
            If _selectedId > 0 Then
                DataAccess.ControlTypeName = "SELECT count(*) from registros where blocado_por is not null and idRegistro = " & _selectedId.ToString & ""
                Flag26 = DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)
                If Flag26 Then
                    ' A new Font is built from the current name and size, bold here and regular in
                    ' the other branch, so the size is kept.
                    NinthBarButton2.ItemAppearance.Normal.Font = New Drawing.Font(NinthBarButton2.ItemAppearance.Normal.Font.Name, NinthBarButton2.ItemAppearance.Normal.Font.Size, FontStyle.Bold)
                    NinthBarButton2.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate("Pedidos bloqueados"), TranslationModule.Translate("Um dos pedidos do atendimento está bloqueado. Já há separadores produzindo com ele."), String.Empty, False)
                Else
                    NinthBarButton2.ItemAppearance.Normal.Font = New Drawing.Font(NinthBarButton2.ItemAppearance.Normal.Font.Name, NinthBarButton2.ItemAppearance.Normal.Font.Size)
                    NinthBarButton2.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate("Pedidos bloqueados"), TranslationModule.Translate("Nenhum pedido do atendimento está bloqueado. 0Não há separadores produzindo com ele."), String.Empty, False)
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The three amounts come from SalesReports for an existing record and are 0 for a new one.
    ''' RecalculateAmounts runs in Finally, so it also runs when a call throws, using whatever
    ''' amounts were assigned before the failure.
    ''' </summary>
    Private Sub LoadTotals()
        Try
            If _selectedId > 0 Then
                Amount09 = SalesReports.GetAdjustedAmount(_selectedId) : Amount10 = SalesReports.GetBaseAmount(_selectedId) : Amount11 = SalesReports.GetAltAmount(_selectedId)
            Else
                Amount09 = 0 : Amount10 = 0 : Amount11 = 0
            End If
        Catch
        Finally
            RecalculateAmounts()
        End Try
    End Sub
    ''' <summary>
    ''' With no detail view, the status items show a plain label and the marker text. Otherwise the
    ''' second item shows the focused row handle plus one, so handle 0 shows "1".
    ''' </summary>
    Private Sub UpdateRowCaptions()
        Try
            If GridView06 Is Nothing Then
                ThirdStatusItem.Caption = TranslationModule.Translate("Quantidade de itens") & ""
                SecondStatusItem.Caption = "Novo, não carregar"
            Else
                ThirdStatusItem.Caption = String.Format(TranslationModule.Translate("Quantidade de itens") & "Fim do esquema de itens/pedido: ", GridView06.RowCount)
                SecondStatusItem.Caption = (GridView06.FocusedRowHandle + 1).ToString
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' A wait form is shown for the whole bind and closed in Finally, even on error. The steps run
    ''' in order: optional LoadRecord, customer text, data, column layout from Record02 and Items08,
    ''' editors, grid layout, totals and captions. After that, Amount07 and Amount08 are read from
    ''' their editors with CDec, and the details of the focused row are shown.
    ''' </summary>
    Private Sub BindGrid(ByVal skipRecordLoad As Boolean)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Text = String.Format("{0} - {1}", String.Format("Atendimento - {0}", Text05), _selectedId)
            If _selectedId.ToString.Length > 0 Then
                If Not skipRecordLoad Then LoadRecord(Nothing, Nothing)
                UpdateFilterText()
                LoadData()
                GridHelper.ApplyColumnLayout(MainGridView, Record02, Items08)
                ConfigureEditors()
                ApplyGridLayout(MainGridView)
                CalculateTotals()
                UpdateCaptions()

                ' Read after CalculateTotals and UpdateCaptions, so these amounts reflect the
                ' editors' values at that point.
                Amount07 = CDec(RemarkTextEdit.EditValue)
                Amount08 = CDec(SearchTextEdit2.EditValue)

                SelectRowDetails(MainGridView.FocusedRowHandle)
            Else
                MainGrid.DataSource = Nothing : TableLoader.ItemsTable.Rows.Clear()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Atendimento: " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Fills SecondTextEdit with the customer name through a query built from a settings-derived
    ''' path. For the code editor and the name editor, an empty value or the marker clears the
    ''' target field; otherwise the city is looked up. Errors show a ten-second alert with only the
    ''' message.
    ''' </summary>
    Private Sub UpdateFilterText()
        Try
            DataAccess.ControlTypeName = "SELECT nomeCliente FROM clientes WHERE idClientes = " & DataAccess.BuildQualifiedPath("ServicoAtd_nomeCliente", "lsnc") & " AND id = " & _selectedId.ToString & ""
            SecondTextEdit.Text = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            If CodeTextEdit.Text = "Novo, não carregar" Or CodeTextEdit.Text.Length = 0 Then
                QuantityTextEdit.Text = String.Empty
            Else
                ' Single quotes in the typed value are doubled, so O'Neil becomes O''Neil inside
                ' the literal.
                DataAccess.ControlTypeName = "SELECT cidade FROM clientes WHERE idClientes = " & DataAccess.DefaultBackgroundPath & " AND estado = " & DataAccess.DefaultBackgroundPath & " AND nome = " & DataAccess.DefaultBackgroundPath & " AND estado = " & DataAccess.DefaultBackgroundPath & " AND pessoa = " & DataAccess.DefaultBackgroundPath & " AND estado = " & DataAccess.DefaultBackgroundPath & " AND idClientes = " & "'" & CodeTextEdit.Text.Replace("'", "''") & ""
                QuantityTextEdit.Text = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            End If
            If NameTextEdit.Text = "Novo, não carregar" Or NameTextEdit.Text.Length = 0 Then
                AmountTextEdit2.Text = String.Empty
            Else
                DataAccess.ControlTypeName = "SELECT cidade FROM clientes WHERE idClientes = " & DataAccess.DefaultBackgroundPath & " AND estado = " & DataAccess.DefaultBackgroundPath & " AND nome = " & DataAccess.DefaultBackgroundPath & " AND estado = " & DataAccess.DefaultBackgroundPath & " AND pessoa = " & DataAccess.DefaultBackgroundPath & " AND estado = " & DataAccess.DefaultBackgroundPath & " AND idClientes = " & "'" & NameTextEdit.Text.Replace("'", "''") & ""
                AmountTextEdit2.Text = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(String.Empty & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' For each value in the list, adds the column sum that GridHelper.SumGridColumnRounded returns
    ''' for the "PedidosExibirItensQtdSeparada" key and that value as text. The total is rounded to
    ''' ColorSchemeIndex decimals away from zero, so with 2 decimals 10.125 becomes 10.13. An empty
    ''' list returns 0, and any error shows an alert and returns 0.
    ''' </summary>
    Private Function SumValues(ByVal values As List(Of Decimal), ByVal columnName As String) As Decimal
        Try
            Dim total As Decimal = 0
            For i As Int32 = 0 To values.Count - 1 : total += GridHelper.SumGridColumnRounded(MainGridView, columnName, "PedidosExibirItensQtdSeparada", CStr(values(i)), True) : Next
            Return Math.Round(total, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function
End Class
