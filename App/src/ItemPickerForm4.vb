' Shows the products of one point-of-sale order as buttons so the user can pick quantities and
' hand them back as a table. Load runs a fixed chain: read layout and colour settings from an XML
' file, query the order's items, build product and variation filter buttons, build one item button
' per order row, then total and filter. Each item button stores its state in its own caption, a
' trailing "(n)" count plus an optional ":x/" pending count. Every count reader and writer parses
' that caption text. ApplyFilters recomputes which buttons show from the checked filter buttons
' and two menu toggles. ApplySelection turns non-zero counts into rows for whichever receiving
' form is registered in ServiceRegistry.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public NotInheritable Class ItemPickerForm4

    ''' <summary>
    ''' Layout and colour values below are filled only by LoadSettings; when the config file is
    ''' missing or unreadable they keep their defaults (0, Nothing, False).
    ''' </summary>
    Private _checkButtonColumn As Integer
    Private _checkButtonHeight As Integer
    Private _checkButtonWidth As Integer
    Private _itemButtonWidth As Integer
    Private _itemAlignHorizontal As Integer
    Private _itemAlignVertical As Integer
    Private _countedButtonWidth As Integer
    Private _countedAlignHorizontal As Integer
    Private _countedAlignVertical As Integer
    ''' <summary>
    ''' Applied to MainSplitter and InnerSplitter in LoadItems, so LoadSettings must run first.
    ''' </summary>
    Private _categorySplitterPosition As Integer
    Private _subcategorySplitterPosition As Integer
    Private _checkPriceFontColor As String
    Private _checkSelectedPriceFontColor As String
    Private _checkSelectionColor As String
    Private _itemFontColor As String
    Private _itemBackColor As String
    Private _itemPriceColor As String
    Private _countedFontColor As String
    Private _countedBackColor As String
    Private _countedPriceColor As String
    Private _checkAutoWidth As Boolean
    Private _itemAutoWidth As Boolean
    Private _countedAutoWidth As Boolean
    ''' <summary>
    ''' When True and no filter button is checked, ApplyFilters shows every item; when False in that
    ''' state, every item is hidden.
    ''' </summary>
    Private _showAllWhenNoneChecked As Boolean
    Private _query As String

    Public _selectedCount As Integer
    Dim _reservedCount As Integer
    Dim _pointOfSaleName As String

    Public _sortOrder As Integer
    Public _maxColumns As Integer
    ''' <summary>
    ''' Used as a flag: LoadItems sets it to 1 when any order row has a variation, and
    ''' BuildFilterPanels and ApplyFilters only touch SubcategoryPanel when it is above 0.
    ''' </summary>
    Public _hasSubcategories As Integer
    Public _resultTitle As String
    Public _categoryTitle As String
    Public _subcategoryTitle As String

    ''' <summary>
    ''' The code, name and detail lists are index-aligned: entry i of _categoryCodes, _categoryNames
    ''' and _categoryDetails describe the same product, and likewise for the subcategory lists, so
    ''' they must only grow together.
    ''' </summary>
    Private _categoryCodes As New List(Of String)
    Private _subcategoryCodes As New List(Of String)
    Private _categoryDetails As New List(Of String)
    Private _subcategoryDetails As New List(Of String)

    Private _categoryNames As New List(Of String)
    Private _subcategoryNames As New List(Of String)

    ''' <summary>
    ''' Holds the Tag of the filter button most recently checked by either CheckedChanged handler.
    ''' </summary>
    Private _selectedTag As Integer

    Dim _currentRow As DataRow

    Private _isEditing As Boolean = False
    ''' <summary>
    ''' While True, ApplyFilters returns at once; the toggle handlers set it around bulk check
    ''' changes so the filter runs once afterwards.
    ''' </summary>
    Private _suppressRefresh As Boolean = False
    ''' <summary>
    ''' Order id that keys the item query, the point-of-sale name lookup, the PontoVendaId column of
    ''' ApplySelection and the grid opened from SettingsItem.
    ''' </summary>
    Private _orderId As Integer

    Sub New(ByVal orderId As Integer)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        _orderId = orderId
    End Sub

    ''' <summary>
    ''' One row per order item, keyed on PontoVendaProdutoDoPedidoId so ApplySelection can find a
    ''' button's row with Rows.Find.
    ''' </summary>
    Public _itemTable As DataTable

    Private Sub LoadSettings()
        Try

            ' An empty registry value fails the Exists test below, so the user is prompted for a
            ' file in that case too.
            Dim configPath As String = CStr(DataAccess.SettingsKey.GetValue("CAMINHO_XML_CONFIGURACAO", String.Empty))
            If Not System.IO.File.Exists(configPath) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Não foi localizado o arquivo de configuração protuário na pasta: {0}. Este arquivo é necessario para preencher as informações de paciente e profissional"), configPath),
                                                           TranslationModule.Translate("Mensagem do sistema"),
                                                           MessageBoxButtons.OK,
                                                           MessageBoxIcon.Error)
                ' If the dialog is cancelled the path comes back empty and the Length check below
                ' skips loading.
                configPath = AppHelper.ShowOpenFileDialog("Arquivos XML (*.xml)|*.xml", String.Empty)
            End If

            If configPath.Length > 0 Then
                ' Each Element lookup is followed by Value and a Parse. A missing element or a bad
                ' number throws into the Catch, which shows the message. Fields after the failing
                ' one keep their defaults.
                Dim root As XElement = XDocument.Load(configPath).Root

                _checkButtonHeight = Integer.Parse(root.Element("PontoVendaComandaAltura").Value)
                _checkButtonWidth = Integer.Parse(root.Element("PontoVendaComandaLargura").Value)
                _checkButtonColumn = Integer.Parse(root.Element("PontoVendaComandaColuna").Value)
                _checkPriceFontColor = root.Element("PontoVendaPadraoCorDeFontDePreco").Value
                _checkSelectedPriceFontColor = root.Element("PontoVendaPadraoCorDeFontDePrecoSelecionado").Value
                _checkSelectionColor = root.Element("PontoVendaPadraoCorDeSelecao").Value

                _checkAutoWidth = Boolean.Parse(root.Element("PontoVendaPadraoLarguraAutomatica").Value)
                _itemAlignHorizontal = Integer.Parse(root.Element("PontoVendaPadraoAlinhamentoHorizontal").Value)

                _itemAlignVertical = Integer.Parse(root.Element("PontoVendaPadraoAlinhamentoVertical").Value)
                _itemButtonWidth = Integer.Parse(root.Element("PontoVendaPadraoLargura").Value)
                _itemFontColor = root.Element("PontoVendaPadraoCorDeFonte").Value
                _itemBackColor = root.Element("PontoVendaPadraoCorDeFundo").Value
                _itemPriceColor = root.Element("PontoVendaPadraoCorDePreco").Value

                ' The XML element names do not line up one-to-one with the field groups. Settings
                ' are taken exactly as mapped here, so any change must keep each element paired
                ' with the field it feeds.
                _itemAutoWidth = Boolean.Parse(root.Element("BotaoRodapeLarguraAutomatica").Value)
                _countedAlignHorizontal = Integer.Parse(root.Element("BotaoRodapeAlinhamentoHorizontal").Value)

                _countedAlignVertical = Integer.Parse(root.Element("BotaoRodapeAlinhamentoVertical").Value)

                _countedButtonWidth = Integer.Parse(root.Element("BotaoRodapeLargura").Value)
                _countedFontColor = root.Element("BotaoRodapeCorDeFonte").Value
                _countedBackColor = root.Element("BotaoRodapeCorDeFundo").Value
                _countedPriceColor = root.Element("BotaoRodapeCorDePreco").Value

                _countedAutoWidth = Boolean.Parse(root.Element("GrupoAcoesLarguraAutomatica").Value)
                _categorySplitterPosition = Integer.Parse(root.Element("GrupoAcoesLargura").Value)
                _subcategorySplitterPosition = Integer.Parse(root.Element("GrupoAcoesAltura").Value)

                _showAllWhenNoneChecked = Boolean.Parse(root.Element("AcaoSelecionada").Value)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString,
                                                TranslationModule.Translate("Mensagem do sistema"),
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub LoadItems()

        Try

            ' The order id is concatenated straight into the SQL text. The left outer join keeps
            ' products without a variation, leaving VariacaoId and the variation columns null for
            ' them.
            _query = "select p.PontoVendaProdutoDoPedidoId, p.PedidoDePontoDeVendaId, p.ProdutoId, pr.Descricao DescricaoProduto, pr.Preco, p.VariacaoId, va.Descricao DescricaoVariacao, va.Preco PrecoVariacao, p.Quantidade QuantidadeDoPedido from " &
                     DataAccess.BuildQualifiedPath("PontoVendaProdutoDoPedido", "dbo") &
                     " p inner join " &
                     DataAccess.BuildQualifiedPath("PontoVendaProdutoResumido", "dbo") &
                     " pr on pr.PontoVendaProdutoResumidoId = p.ProdutoId left outer join PontoVendaVariacao va on va.PontoVendaVariacaoId = p.VariacaoId where p.PontoVendaPedidoId = " &
                     _orderId.ToString &
                     " order by pr.Id"

            _itemTable = DataAccess2.FillDataTable(_query, "t")
            ' The primary key is what makes _itemTable.Rows.Find work in ApplySelection.
            _itemTable.PrimaryKey = New DataColumn() {_itemTable.Columns("PontoVendaProdutoDoPedidoId")}

            ' Collects each distinct product and each distinct variation once. For example, two
            ' rows for product 12 with variations 5 and 6 give one product entry and two variation
            ' entries.
            For Each row As DataRow In _itemTable.Rows

                If Not _categoryCodes.Contains(CStr(row.Item("ProdutoId"))) Then
                    _categoryCodes.Add(CStr(row.Item("ProdutoId")))
                    _categoryNames.Add(CStr(row.Item("DescricaoProduto")))
                    _categoryDetails.Add(CStr(row.Item("Preco")))
                End If

                ' Rows without a variation add nothing to the subcategory lists, so an order with
                ' no variations leaves _hasSubcategories at 0.
                If Not AppHelper.IsNullOrEmptyValue(row.Item("VariacaoId")) Then
                    If Not _subcategoryCodes.Contains(CStr(row.Item("VariacaoId"))) Then
                        _subcategoryCodes.Add(CStr(row.Item("VariacaoId")))
                        _subcategoryNames.Add(CStr(row.Item("DescricaoVariacao")))
                        _subcategoryDetails.Add(CStr(row.Item("PrecoVariacao")))
                    End If
                End If

            Next

            MainSplitter.SplitterPosition = _categorySplitterPosition
            InnerSplitter.SplitterPosition = _subcategorySplitterPosition


            ' The order id is appended directly to the text passed to ExecuteScalarString; the
            ' result becomes part of the window title and the PontoVendaDescricao column of
            ' ApplySelection.
            _pointOfSaleName = DataAccess2.ExecuteScalarString("desc_pto_vd" & _orderId.ToString)
            Me.Text = "Ponto de venda - " & _pointOfSaleName

            If _subcategoryCodes.Count > 0 Then _hasSubcategories = 1

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Ocorreu erro no carregamento dos dados. " & ex.Message.ToString,
                                                TranslationModule.Translate("Mensagem do sistema"),
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Undoes the registration and restores done in Load: clears this form from ServiceRegistry and
    ''' stores its bounds for the next RestoreFormBounds.
    ''' </summary>
    Private Sub ItemPickerForm4_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ServiceRegistry.SetItemPickerForm4(Nothing)

        FormLauncher.SaveFormBounds(Me)

    End Sub

    ''' <summary>
    ''' Builds one check button per distinct product, and per distinct variation when any exist,
    ''' using the parallel lists filled by LoadItems and the check-button settings from
    ''' LoadSettings.
    ''' </summary>
    Private Sub BuildFilterPanels()


        Try
            CategoryPanel.SuspendLayout()

            Dim i, j As Integer

            ' Index i reads the same position from the name, code and detail lists, relying on
            ' them being the same length.
            For i = 0 To _categoryCodes.Count - 1
                ProcessingState.AddCheckButton(CategoryPanel, _categoryNames(i), _categoryCodes(i), _checkButtonColumn, _checkButtonHeight, _checkButtonWidth, AddressOf CategoryButton_CheckedChanged, _checkAutoWidth, _checkPriceFontColor, _checkSelectedPriceFontColor, _checkSelectionColor, _categoryDetails(i), 7, Nothing)
            Next

            CategoryPanel.ResumeLayout()

            ' All filter buttons start unchecked, so the first filter pass depends on
            ' _showAllWhenNoneChecked.
            ProcessingState.SetAllChecked(CategoryPanel, False)

            ' Appends the button count to the existing caption: a caption "X" with 4 buttons
            ' becomes "X (4)". Calling this twice would append a second count, so Load calls it
            ' once.
            LeftGroup.Text = String.Format("{0} ({1})", LeftGroup.Text, CategoryPanel.Controls.Count)

            If _hasSubcategories > 0 Then

                SubcategoryPanel.SuspendLayout()

                For j = 0 To _subcategoryCodes.Count - 1
                    ProcessingState.AddCheckButton(SubcategoryPanel, _subcategoryNames(j), _subcategoryCodes(j), _checkButtonColumn, _checkButtonHeight, _checkButtonWidth, AddressOf SubcategoryButton_CheckedChanged, _checkAutoWidth, _checkPriceFontColor, _checkSelectedPriceFontColor, _checkSelectionColor, _subcategoryDetails(j), 7, Nothing)
                Next

                SubcategoryPanel.ResumeLayout()

                ProcessingState.SetAllChecked(SubcategoryPanel, False)

                TopGroup.Text = String.Format("{0} ({1})", TopGroup.Text, SubcategoryPanel.Controls.Count)

            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString,
                                                TranslationModule.Translate("Mensagem do sistema"),
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Re-filters on every check change of a product button. Any exception, including a sender that
    ''' is not a CheckButton, is swallowed.
    ''' </summary>
    Private Sub CategoryButton_CheckedChanged(sender As Object, e As System.EventArgs)

        Try
            Dim button As DevExpress.XtraEditors.CheckButton

            button = sender

            ApplyFilters()

            If button.Checked Then
                _selectedTag = button.Tag
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Same as the product handler but for variation buttons; both share ApplyFilters and
    ''' _selectedTag.
    ''' </summary>
    Private Sub SubcategoryButton_CheckedChanged(sender As Object, e As EventArgs)

        Try
            Dim button As DevExpress.XtraEditors.CheckButton

            button = sender

            ApplyFilters()

            If button.Checked Then

                _selectedTag = button.Tag
            End If
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Second handler passed to AddNamedButton for item buttons; opens a NumberEntryForm owned by
    ''' this form and hands it the clicked button.
    ''' </summary>
    Private Sub ItemButton_EditQuantity(sender As Object, e As EventArgs)

        Try
            Dim button As DevExpress.XtraEditors.SimpleButton

            button = sender

            ' When ActivateOwnedForm returns True no new entry form is created.
            If Not FormLauncher.ActivateOwnedForm(Me, "NumberEntryForm") Then
                Dim quantityForm As New NumberEntryForm(String.Format(TranslationModule.Translate("Tem certeza que deseja aplicar a ação '{0}'"), button.Text),
                                           0,
                                           String.Empty,
                                           TranslationModule.Translate("Quantidade"),
                                           11,
                                           Nothing,
                                           0,
                                           button,
                                           False,
                                           False)
                Me.AddOwnedForm(quantityForm)
                quantityForm.Show()
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The call order matters: settings feed splitter sizes and button styles, items feed both
    ''' panels, and the total and filter need the item buttons to exist.
    ''' </summary>
    Private Sub ItemPickerForm4_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Try

            Try

                ' The wait form opened here is closed in the outer Finally even when a step
                ' throws. BuildItemButtons and ApplyFilters also open and close it themselves.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ServiceRegistry.SetItemPickerForm4(Me)

                FormLauncher.RestoreFormBounds(Me, 1000, 760)

                LoadSettings()

                LoadItems()

                BuildFilterPanels()

                BuildItemButtons()

                UpdateTotal()

                ' This runs through the same path as later filter changes, so the initial
                ' visibility obeys the same rules.
                ApplyFilters()

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

        Finally
            ' Translation runs in Finally, so the form is translated even if loading failed part
            ' way.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try

    End Sub


#Region "[Monta Painel Produtos]"


    ''' <summary>
    ''' Clears ItemPanel and adds one button per _itemTable row. The caption ends in the rounded
    ''' order quantity in parentheses, which GetItemCount later parses back.
    ''' </summary>
    Private Sub BuildItemButtons()

        Dim row As DataRow

        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ItemPanel.SuspendLayout()
            ItemPanel.Controls.Clear()
            For Each row In _itemTable.Rows
                If Not AppHelper.IsNullOrEmptyValue(row.Item("VariacaoId")) Then
                    ' ApplySelection reads button.Name back as the order-item key and splits
                    ' button.Tag on "-", so the id and the "product-variation" code passed here
                    ' carry that meaning. For example, product 12 with variation 5 gives "12-5".
                    ProcessingState.AddNamedButton(ItemPanel, row.Item("PontoVendaProdutoDoPedidoId"),
                                  row.Item("DescricaoProduto") & " - " & row.Item("DescricaoVariacao") & " (" & Math.Round(row.Item("QuantidadeDoPedido"), 2) & ")",
                                  row.Item("ProdutoId") & "-" & row.Item("VariacaoId"), _itemButtonWidth, _itemAlignHorizontal, _itemAlignVertical, AddressOf ItemButton_Click, _itemAutoWidth, _itemFontColor, _itemBackColor, _itemPriceColor, String.Empty, 7, AddressOf ItemButton_EditQuantity)
                Else
                    ' A row without a variation gets a caption with no " - " part and a tag with
                    ' no dash. GetCategoryButton then falls back to matching by tag, and
                    ' ApplySelection writes variation 0.
                    ProcessingState.AddNamedButton(ItemPanel, row.Item("PontoVendaProdutoDoPedidoId"),
                                  row.Item("DescricaoProduto") & " (" & Math.Round(row.Item("QuantidadeDoPedido"), 2) & ")",
                                  row.Item("ProdutoId"), _itemButtonWidth, _itemAlignHorizontal, _itemAlignVertical, AddressOf ItemButton_Click, _itemAutoWidth, _itemFontColor, _itemBackColor, _itemPriceColor, String.Empty, 7, AddressOf ItemButton_EditQuantity)
                End If
            Next

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Ocorreu erro na montagem dos produtos. " & ex.Message.ToString, 10000)

        Finally
            ItemPanel.ResumeLayout()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Each click steps the button's count by one: up when ViewToggleItem is checked, down
    ''' otherwise. It then refreshes the total and the button's style.
    ''' </summary>
    Private Sub ItemButton_Click(sender As Object, e As System.EventArgs)

        Try


            Dim button As DevExpress.XtraEditors.SimpleButton


            button = sender
            Dim count As Decimal

            Dim delta As Integer

            ' With ViewToggleItem unchecked, "Tea (2)" becomes "Tea (1)", and a count already at 0
            ' stays at 0.
            count = GetItemCount(button)


            If ViewToggleItem.Checked Then delta = 1 Else delta = -1

            ' The count is held at zero here, so no negative value reaches the caption, the
            ' style or ApplySelection.
            SetItemCount(button, Math.Max(0D, count + delta))

            UpdateTotal()

            ApplyButtonStyle(button)

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Chooses between the two style sets from LoadSettings by the count in the caption: any
    ''' non-zero count gets the counted style, zero returns to the plain item style.
    ''' </summary>
    Public Sub ApplyButtonStyle(button As DevExpress.XtraEditors.SimpleButton)

        Try
            Dim count As Decimal

            count = GetItemCount(button)

            If count <> 0 Then
                ProcessingState.ApplyButtonStyle(button, _countedButtonWidth, _countedAlignHorizontal, _countedAlignVertical, _countedAutoWidth, _countedFontColor, _countedBackColor, _countedPriceColor, String.Empty, 7)
            Else
                ProcessingState.ApplyButtonStyle(button, _itemButtonWidth, _itemAlignHorizontal, _itemAlignVertical, _itemAutoWidth, _itemFontColor, _itemBackColor, _itemPriceColor, String.Empty, 7)
            End If

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Finds the product filter button for an item button. A caption with " - " is split there and
    ''' the part before it is used as a control name in CategoryPanel; otherwise the lookup is by
    ''' matching Tag.
    ''' </summary>
    Private Function GetCategoryButton(button As DevExpress.XtraEditors.SimpleButton) As DevExpress.XtraEditors.CheckButton

        Try
            Dim separatorIndex As Integer

            separatorIndex = button.Text.IndexOf(" - ")

            If separatorIndex > -1 Then
                Dim categoryName As String

                categoryName = button.Text.Substring(0, separatorIndex)
                ' For example, "Tea - Large (2)" yields the key "Tea". If no control has that name
                ' the result is Nothing.
                Return CategoryPanel.Controls.Item(categoryName)
            End If

            Return FindCheckButtonByTag(CategoryPanel, button.Tag)
        Catch
            Return Nothing
        End Try
    End Function

#End Region

#Region "[Monta Painel de produto]"
    ''' <summary>
    ''' Returns the first control in the panel whose Tag equals the given text, or Nothing. Because
    ''' each control is cast to CheckButton, a panel holding any other control type ends in the
    ''' Catch and returns Nothing.
    ''' </summary>
    Private Function FindCheckButtonByTag(panel As FlowLayoutPanel, tag As String) As DevExpress.XtraEditors.CheckButton

        Try

            For Each candidate As DevExpress.XtraEditors.CheckButton In panel.Controls
                If candidate.Tag = tag Then
                    Return candidate
                End If
            Next
            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Obtem o campo onde se acessa a variação
    ''' </summary>
    ''' <param name="button"></param>
    ''' <returns></returns>
    Private Function GetSubcategoryButton(button As DevExpress.XtraEditors.SimpleButton) As DevExpress.XtraEditors.CheckButton

        Try
            Dim dashIndex As Integer

            ' The tag has the form "product-variation". Everything after the first dash is the
            ' variation code; for example, "12-5" gives "5". A tag with no dash returns Nothing,
            ' which ApplyFilters treats as unchecked.
            dashIndex = button.Tag.IndexOf("-")

            If dashIndex > -1 Then
                Dim subcategoryCode As String

                subcategoryCode = button.Tag.Substring(dashIndex + 1, button.Tag.ToString.Length - dashIndex - 1)

                Return FindCheckButtonByTag(SubcategoryPanel, subcategoryCode)
            End If

            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Looks an item button up by control name, built as "code-variation" or just the code. It
    ''' returns Nothing if no control has that name or if variationCode is Nothing.
    ''' </summary>
    Private Function FindItemButtonByName(code As String, variationCode As String) As DevExpress.XtraEditors.SimpleButton

        Try

            Dim button As DevExpress.XtraEditors.SimpleButton

            Dim buttonName As String

            If variationCode.Length > 0 Then
                'Tem variação
                buttonName = String.Format("{0}-{1}", code, variationCode)
            Else
                'NÃO variação
                buttonName = code

            End If

            button = ItemPanel.Controls.Item(buttonName)

            Return button
        Catch
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Like FindItemButtonByName but joins code and variation with "." and scans ItemPanel.Controls
    ''' comparing each Name in turn.
    ''' </summary>
    Private Function FindItemButtonByKey(code As String, variationCode As String) As DevExpress.XtraEditors.SimpleButton

        Try

            Dim candidate As Object

            Dim buttonName As String

            If variationCode.Length > 0 Then
                'Tem variação
                buttonName = String.Format("{0}.{1}", code, variationCode)
            Else
                'NÃO variação
                buttonName = code

            End If

            For Each candidate In ItemPanel.Controls
                If candidate.Name = buttonName Then
                    Return candidate
                End If
            Next

            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function

#End Region
    ''' <summary>
    ''' Recomputes every item button's visibility. A button shows when it passes both the
    ''' filter-button test and, if NonZeroOnlyItem is checked, the pending-count test. The status
    ''' bar then reports visible and total counts.
    ''' </summary>
    Private Sub ApplyFilters()

        Dim button As DevExpress.XtraEditors.SimpleButton
        Dim categoryVisible As Boolean
        Dim subcategoryCheckedCount As Integer
        Dim categoryButton As DevExpress.XtraEditors.CheckButton
        Dim visibleCount As Integer = 0

        Dim showAll As Boolean
        Dim categoryCheckedCount, progress As Integer
        Dim subcategoryButton As DevExpress.XtraEditors.CheckButton
        Dim countVisible As Boolean
        Dim pendingCount As Decimal

        Try

            ' Returns before the Try's Finally work matters: the layout resume and status caption
            ' still run, but no button visibility changes.
            If _suppressRefresh Then Exit Sub

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            showAll = False
            subcategoryCheckedCount = 0
            categoryCheckedCount = ProcessingState.CountChecked(CategoryPanel, True)

            If _hasSubcategories > 0 Then
                subcategoryCheckedCount = ProcessingState.CountChecked(SubcategoryPanel, True)

                ' showAll can only become True when no filter button of either kind is checked.
                If categoryCheckedCount = 0 And subcategoryCheckedCount = 0 Then
                    showAll = _showAllWhenNoneChecked
                End If

            ElseIf categoryCheckedCount = 0 And _showAllWhenNoneChecked Then
                showAll = _showAllWhenNoneChecked

            End If

            Dim itemCount As Decimal

            itemCount = 0

            pendingCount = 0

            ProgressItem.Visibility = BarItemVisibility.Always

            ProgressItem.Caption = TranslationModule.Translate("Carregando...")

            ' The maximum is the number of item buttons, so the bar reaches 100% on the last one.
            ProgressRepository.Maximum = ItemPanel.Controls.Count
            ProgressRepository.Minimum = 0

            ProgressRepository.PercentView = True
            ProgressItem.EditValue = 0
            progress = 0

            ItemPanel.SuspendLayout()

            For Each button In ItemPanel.Controls

                progress = progress + 1
                ProgressItem.EditValue = progress
                ProgressItem.Refresh()
                ' DoEvents lets the progress bar repaint on each button, and also lets other
                ' queued UI events run in the middle of the loop.
                System.Windows.Forms.Application.DoEvents()

                countVisible = True
                categoryVisible = True

                ' In both branches below the product button's Checked is read directly, so a
                ' button whose product filter cannot be found throws into the Catch and ends the
                ' pass.
                categoryButton = GetCategoryButton(button)

                itemCount = GetItemCount(button)

                pendingCount = GetPendingCount(button)

                If _hasSubcategories > 0 Then
                    subcategoryButton = GetSubcategoryButton(button)
                    ' A missing variation button counts as unchecked.
                    Dim subcategoryChecked As Boolean = subcategoryButton IsNot Nothing AndAlso subcategoryButton.Checked

                    ' And binds tighter than Or, so this reads as (product And variation) Or
                    ' (product And no variation checked) Or (variation And no product checked).
                    ' Because VB And/Or do not short-circuit, the product button must be found.
                    If Not (categoryButton.Checked And subcategoryChecked Or categoryButton.Checked And subcategoryCheckedCount = 0 Or subcategoryChecked And categoryCheckedCount = 0) Then
                        categoryVisible = False
                    End If
                ElseIf Not (categoryButton.Checked Or categoryButton.Checked And subcategoryCheckedCount = 0) Then
                    categoryVisible = False
                End If

                If NonZeroOnlyItem.Checked Then

                    ' GetPendingCount returns 0 when the caption has no ":" before a "/", so with
                    ' this toggle on such buttons are hidden.
                    If Not (pendingCount > 0) Then countVisible = False

                End If

                ' Overrides only the filter-button test; a button hidden by the pending-count test
                ' stays hidden.
                If showAll And Not categoryVisible And _showAllWhenNoneChecked Then categoryVisible = True

                If countVisible And categoryVisible Then
                    button.Visible = True
                    visibleCount = visibleCount + 1
                Else
                    button.Visible = False
                End If
            Next


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ItemPanel.ResumeLayout()

            ProgressItem.Visibility = BarItemVisibility.Never
            ' For example, 3 of 10 buttons shown gives "Status: 3/10". This runs in Finally, so it
            ' is updated even after an error.
            CountItem.Caption = String.Format(TranslationModule.Translate("Status: {0}/{1}"), visibleCount, ItemPanel.Controls.Count)

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try

    End Sub
    ''' <summary>
    ''' Checks or unchecks every product filter button at once. _suppressRefresh holds off
    ''' ApplyFilters during the bulk change, so filtering runs once afterwards instead of once per
    ''' button.
    ''' </summary>
    Private Sub ToggleCategoriesItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToggleCategoriesItem.CheckedChanged

        Try
            _suppressRefresh = True
            If ToggleCategoriesItem.Checked Then
                ProcessingState.SetAllChecked(CategoryPanel, True)
                ToggleCategoriesItem.Caption = String.Format("Cliente: {0}{1}", _categoryTitle, TranslationModule.Translate("(filtrado)"))

            Else
                ProcessingState.SetAllChecked(CategoryPanel, False)
                ToggleCategoriesItem.Caption = String.Format("Cliente: {0}{1}", _categoryTitle, TranslationModule.Translate("(não filtrado)"))

            End If
            _suppressRefresh = False
            ApplyFilters()
        Catch

        Finally
            ' Reset in Finally as well, so an exception cannot leave filtering switched off.
            _suppressRefresh = False
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as ToggleCategoriesItem, applied to the variation filter buttons.
    ''' </summary>
    Private Sub ToggleItemsItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToggleItemsItem.CheckedChanged

        Try
            _suppressRefresh = True
            If ToggleItemsItem.Checked Then
                ProcessingState.SetAllChecked(SubcategoryPanel, True)
                ToggleItemsItem.Caption = String.Format("Cliente: {0}{1}", _subcategoryTitle, TranslationModule.Translate("(filtrado)"))
            Else
                ProcessingState.SetAllChecked(SubcategoryPanel, False)
                ToggleItemsItem.Caption = String.Format("Cliente: {0}{1}", _subcategoryTitle, TranslationModule.Translate("(não filtrado)"))
            End If
            _suppressRefresh = False

            ApplyFilters()

        Catch

        Finally
            _suppressRefresh = False
        End Try

    End Sub

    ''' <summary>
    ''' Fecha a tela sem apresentar a logica de salvar caso está preenchido
    ''' </summary>
    Private Sub CloseItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick

        Me.Close()

    End Sub

    ''' <summary>
    ''' Obtem a quantidade de um produto
    ''' </summary>
    ''' <param name="button"></param>
    ''' <returns></returns>
    Private Function GetItemCount(button As DevExpress.XtraEditors.SimpleButton) As Decimal

        Try
            Dim openIndex As Integer

            openIndex = button.Text.LastIndexOf("(")

            If openIndex > 0 Then
                Return Convert.ToDecimal(button.Text.Substring(openIndex + 1, button.Text.Length - openIndex - 2))
            Else
                Return 0
            End If
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the number between the first ":" and the first "/" after it; for example, "A:3/5"
    ''' yields 3. Without that pair, or on a parse failure, it returns 0.
    ''' </summary>
    Private Function GetPendingCount(button As DevExpress.XtraEditors.SimpleButton) As Decimal

        Try
            Dim colonIndex, slashIndex As Integer

            colonIndex = button.Text.IndexOf(":")

            slashIndex = button.Text.IndexOf("/")

            If colonIndex > -1 And slashIndex > -1 And slashIndex > colonIndex Then
                Return Convert.ToDecimal(button.Text.Substring(colonIndex + 1, slashIndex - colonIndex - 1))
            Else

                Return 0
            End If


        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Sums the counts of all item buttons, hidden ones included, and shows the total rounded to
    ''' FormLauncher.UnitPrecision.
    ''' </summary>
    Public Sub UpdateTotal()
        Try


            Dim button As DevExpress.XtraEditors.SimpleButton

            Dim total, count As Decimal

            total = 0

            For Each button In ItemPanel.Controls
                count = GetItemCount(button)
                total = total + count
            Next

            TotalItem.Caption = CStr(AppHelper.RoundToPlaces(total, FormLauncher.UnitPrecision))

        Catch

        End Try
    End Sub


    Private Sub ApplyItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyItem.ItemClick

        ApplySelection()

    End Sub

    ''' <summary>
    ''' Copies every item button with a non-zero count into a new table, one row per order item
    ''' keyed on ProdutoDoPedidoId. It hands the table to the first receiving form found, then
    ''' closes this form.
    ''' </summary>
    Private Sub ApplySelection()

        Try


            Dim newRow As DataRow
            Dim selection As DataTable
            Dim sourceRow As DataRow

            selection = New DataTable
            selection.TableName = "ItensSelecionados"

            DataAccess.AddIntColumn(selection, "ProdutoDoPedidoId", -1, False, 0, False)
            DataAccess.AddStringColumn(selection, "PedidoDePontoDeVendaId", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(selection, "PontoVendaId", -1, False, 0, False)
            DataAccess.AddStringColumn(selection, "PontoVendaDescricao", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(selection, "CodigoProduto", -1, False, 0, False)
            DataAccess.AddStringColumn(selection, "NomeProduto", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(selection, "CodigoVariacao", -1, False, 0, False)
            DataAccess.AddStringColumn(selection, "Status de itens", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(selection, "Quantidade", True, String.Empty, 0, -1)

            selection.PrimaryKey = New DataColumn() {selection.Columns("ProdutoDoPedidoId")}

            For Each button As DevExpress.XtraEditors.SimpleButton In ItemPanel.Controls

                Dim quantity As Decimal

                Dim itemId As Integer

                ' The button's Name is converted to the integer order-item id that keys
                ' _itemTable.
                itemId = button.Name

                sourceRow = _itemTable.Rows.Find(itemId)
                ' After the alert the loop carries on with sourceRow still Nothing.
                If sourceRow Is Nothing Then
                    GridHelper.ShowTimedAlert("Não encontrada informação do produto", 10000)
                End If

                quantity = GetItemCount(button)

                If Not quantity = 0 Then

                    Dim dashIndex As Integer

                    dashIndex = button.Tag.ToString.IndexOf("-")
                    ' A dash after position 0 in the tag marks a variation item, such as "12-5".
                    ' Those rows copy the variation id and description; other rows get variation 0
                    ' and an empty status.
                    If dashIndex > 0 Then

                        newRow = selection.NewRow

                        newRow.Item("ProdutoDoPedidoId") = itemId
                        newRow.Item("PedidoDePontoDeVendaId") = sourceRow.Item("PedidoDePontoDeVendaId")
                        newRow.Item("PontoVendaId") = _orderId
                        newRow.Item("PontoVendaDescricao") = _pointOfSaleName

                        newRow.Item("CodigoProduto") = sourceRow.Item("ProdutoId")
                        newRow.Item("NomeProduto") = sourceRow.Item("DescricaoProduto")
                        newRow.Item("CodigoVariacao") = sourceRow.Item("VariacaoId")
                        newRow.Item("Status de itens") = sourceRow.Item("DescricaoVariacao")

                        newRow.Item("Quantidade") = quantity
                        selection.Rows.Add(newRow)
                    Else

                        newRow = selection.NewRow

                        newRow.Item("ProdutoDoPedidoId") = itemId
                        newRow.Item("PedidoDePontoDeVendaId") = sourceRow.Item("PedidoDePontoDeVendaId")
                        newRow.Item("PontoVendaId") = _orderId
                        newRow.Item("PontoVendaDescricao") = _pointOfSaleName

                        newRow.Item("CodigoProduto") = sourceRow.Item("ProdutoId")
                        newRow.Item("NomeProduto") = sourceRow.Item("DescricaoProduto")
                        newRow.Item("CodigoVariacao") = 0
                        newRow.Item("Status de itens") = String.Empty

                        newRow.Item("Quantidade") = quantity
                        selection.Rows.Add(newRow)

                    End If
                End If

            Next

            ' Nothing selected: the wait form is closed, a message is shown, and this form stays
            ' open so the user can keep picking.
            If selection.Rows.Count = 0 Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Não foi selecionado nenhum item para essa ação!"),
                                                         TranslationModule.Translate("Mensagem do sistema"),
                                                         MessageBoxButtons.OK,
                                                         MessageBoxIcon.Error)

                Exit Sub
            End If

            ' Only the first registered receiver gets the table, checked in this order. If none is
            ' registered the form still closes.
            If Not ServiceRegistry.GetMainForm2() Is Nothing Then
                ServiceRegistry.GetMainForm2().AppendRows(selection)
            ElseIf Not ServiceRegistry.GetRecordEditForm5() Is Nothing Then
                ServiceRegistry.GetRecordEditForm5().ImportTable(selection)
            ElseIf Not ServiceRegistry.GetRecordEditForm2() Is Nothing Then
                ServiceRegistry.GetRecordEditForm2().AppendRows(selection)
            End If

            Me.Close()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString,
                                                 TranslationModule.Translate("Mensagem do sistema"),
                                                 MessageBoxButtons.OK,
                                                 MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Public so other code, such as the form given the button in ItemButton_EditQuantity, can
    ''' write a count into a caption.
    ''' </summary>
    Public Sub SetItemCount(button As DevExpress.XtraEditors.SimpleButton, count As Decimal)

        Try

            Dim openIndex, closeIndex As Integer

            ' This rewrites the text between the last "(" and the last ")". For
            ' example, "Tea (2)" with count 3 becomes "Tea (3)". GetItemCount also reads from the
            ' last "(", so both meet on the same number.
            ' With no such pair, the caption is left as it is.
            openIndex = button.Text.LastIndexOf("(")

            closeIndex = button.Text.LastIndexOf(")")

            If openIndex > -1 And closeIndex > -1 And closeIndex > openIndex Then

                Dim text As String

                text = button.Text
                ' count.ToString and the Convert.ToDecimal in GetItemCount both use the current
                ' culture, so a decimal count written here reads back unchanged.
                button.Text = text.Substring(0, openIndex + 1) & count.ToString & text.Substring(closeIndex, text.Length - closeIndex)
            End If
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Rewrites the number between the first ":" and the first "/" after it, the same span
    ''' GetPendingCount reads. For example, "A:1/4" with 3 becomes "A:3/4"; captions without that
    ''' pair are left unchanged.
    ''' </summary>
    Private Sub SetPendingCount(button As DevExpress.XtraEditors.SimpleButton, count As Decimal)

        Try

            Dim colonIndex, slashIndex As Integer

            colonIndex = button.Text.IndexOf(":")

            slashIndex = button.Text.IndexOf("/")

            If colonIndex > -1 And slashIndex > -1 And slashIndex > colonIndex Then

                Dim text As String

                text = button.Text
                button.Text = text.Substring(0, colonIndex + 1) & count.ToString & text.Substring(slashIndex, text.Length - slashIndex)

            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Any change to this toggle re-runs the filter, so the pending-count test takes effect at
    ''' once.
    ''' </summary>
    Private Sub NonZeroOnlyItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles NonZeroOnlyItem.CheckedChanged

        ApplyFilters()

    End Sub


    ''' <summary>
    ''' Only swaps caption and glyph; the checked state itself is read by ItemButton_Click to decide
    ''' whether a click adds or removes one.
    ''' </summary>
    Private Sub ViewToggleItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewToggleItem.CheckedChanged
        If ViewToggleItem.Checked Then

            ViewToggleItem.Caption = "Somente itens parciais"
            ViewToggleItem.Glyph = ImageResources.GetPartialItemsBitmap()

        Else
            ViewToggleItem.Caption = "Mostrar todos itens"
            ViewToggleItem.Glyph = ImageResources.BitmapResource015()
        End If

    End Sub

    ''' <summary>
    ''' Opens an ItemGridForm5 for this order as a modal dialog owned by this form and disposes it
    ''' when it closes; errors are swallowed.
    ''' </summary>
    Private Sub SettingsItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SettingsItem.ItemClick

        Try


            Dim gridForm As ItemGridForm5

            gridForm = New ItemGridForm5(String.Empty, _orderId, 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True)

            Me.AddOwnedForm(gridForm)

            gridForm.ShowDialog()

            gridForm.Dispose()


        Catch
        End Try

    End Sub


End Class
