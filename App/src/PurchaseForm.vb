' The form's Load handler reads counts and a comma-separated list from DataAccess2 into fields,
' fills three setting text boxes from DatabaseHelper, and opens the configuration form for each
' missing setting. controlloVerificadatiOracle then builds its queries from those fields, so Load
' must run first. It fills four panels with a count, a colour and a button state, and compares two
' pairs of tables through controlloDatatableEquals. _query is shared scratch text: every method
' here and in the upload routines overwrites it before use.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class PurchaseForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents InfoLabel As Label
    Friend WithEvents PageSpinEdit As DevExpress.XtraEditors.SpinEdit

    ''' <summary>
    ''' Comma-separated list read in Load. It is embedded as-is in the first check's query, and an
    ''' empty value triggers the same warning in Load and in ShowFileList.
    ''' </summary>
    Dim _selectedPath As String
    ''' <summary>
    ''' Holds the pieces of _selectedPath. It stays Nothing when the list is empty.
    ''' </summary>
    Dim _pageItems() As String
    ''' <summary>
    ''' Holds only the most recently built query, because each method overwrites it before running
    ''' it.
    ''' </summary>
    Dim _query As String
    ''' <summary>
    ''' Read in Load and appended as text to the third check's query.
    ''' </summary>
    Dim _batchSize As Integer
    ''' <summary>
    ''' Shown beside _pageTotal on CloseButton after Load.
    ''' </summary>
    Dim _pageCount As Integer
    ''' <summary>
    ''' Counts the comma-separated items. For example, "a,b,c" gives 3. It stays 0 for an empty list
    ''' and is the denominator in three of the check labels.
    ''' </summary>
    Dim _pageTotal As Integer
    ''' <summary>
    ''' Read in Load and shown next to the second check's count.
    ''' </summary>
    Dim _rowTarget As Integer
    ''' <summary>
    ''' Set by the first check as _pageTotal minus the items found.
    ''' </summary>
    Dim _remaining As Integer
    ''' <summary>
    ''' Filled by the check function and passed to FillTable, so both target-side queries run under
    ''' this value.
    ''' </summary>
    Dim _currentUser As String

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent creates every control and attaches the row-indicator and check-caption
    ''' handlers. It must run before any other member touches a control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ' No piece holds the designer's layout of this form: these are its declared controls, the
    ' three pages in the tab control, the row menu on the grid and the rest in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BuyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BuyProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BuyCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RowMenuEditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.RowMenuDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowMenuRefreshItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailPageGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailPageNotes = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReportTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportPrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ReportNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportSendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonOne = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonTwo = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonThree = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonFour = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonFive = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonSix = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraCheckOne = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraGroupOne = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraLabelOne = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraButtonSeven = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraGroupTwo = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraLabelTwo = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraButtonEight = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraTextOne = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabelThree = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraTextTwo = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabelFour = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraTextThree = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabelFive = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraCheckTwo = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraButtonNine = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonTen = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraCheckThree = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraButtonEleven = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraCheckFour = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraCheckFive = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraButtonTwelve = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraGroupThree = New DevExpress.XtraEditors.GroupControl()
        Me.rbFilterByItemSales = New DevExpress.XtraEditors.CheckEdit()
        Me.StockFlagCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.MinimumBalanceEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.InfoLabel = New Label()
        Me.PageSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RowMenuEditItem, Me.RowMenuSeparator, Me.RowMenuDeleteItem, Me.RowMenuRefreshItem})
        Me.ItemsGrid.ContextMenuStrip = Me.RowContextMenu
        Me.DetailTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailPageGeneral, Me.DetailPageNotes, Me.ReportTabPage})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.BuyButton, Me.BuyProgressBar, Me.CancelButton, Me.BuyCheckEdit, Me.ItemsGrid, Me.RefreshButton,
            Me.CloseButton, Me.TotalLabel, Me.DetailTabs, Me.OptionsGroup, Me.OptionsApplyButton, Me.OptionsHintLabel,
            Me.SummaryGroup, Me.SummaryTotalLabel, Me.SummaryExportButton, Me.FilterGroup, Me.FilterHintLabel, Me.FilterApplyButton,
            Me.FilterActiveCheck, Me.ReportGroup, Me.ReportTitleLabel, Me.ReportPrintButton, Me.ReportNoteLabel, Me.ReportSaveButton,
            Me.ReportSendButton, Me.ExtraButtonOne, Me.ExtraButtonTwo, Me.ExtraButtonThree, Me.ExtraButtonFour, Me.ExtraButtonFive,
            Me.ExtraButtonSix, Me.ExtraCheckOne, Me.ExtraGroupOne, Me.ExtraLabelOne, Me.ExtraButtonSeven, Me.ExtraGroupTwo,
            Me.ExtraLabelTwo, Me.ExtraButtonEight, Me.ExtraTextOne, Me.ExtraLabelThree, Me.ExtraTextTwo, Me.ExtraLabelFour,
            Me.ExtraTextThree, Me.ExtraLabelFive, Me.ExtraCheckTwo, Me.ExtraButtonNine, Me.ExtraButtonTen, Me.ExtraCheckThree,
            Me.ExtraButtonEleven, Me.ExtraCheckFour, Me.ExtraCheckFive, Me.ExtraButtonTwelve, Me.ExtraGroupThree, Me.rbFilterByItemSales,
            Me.StockFlagCheck, Me.MinimumBalanceEdit, Me.InfoLabel, Me.PageSpinEdit})
        Me.Controls.Add(layout)
        AddHandler Me.ItemsGridView.CustomDrawRowIndicator, AddressOf Me.DrawRowNumber
        AddHandler Me.ExtraCheckOne.CheckedChanged, AddressOf Me.ToggleCheckCaption
    End Sub

    ''' <summary>
    ''' Uses the same BuildRecordText(0, String.Empty) value that the check function stores in
    ''' _currentUser.
    ''' </summary>
    Private Sub ApriTestClientToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The second argument is True here, and any error is shown as a ten-second alert.
            DatabaseHelper.TestConnection(DatabaseHelper.BuildRecordText(0, String.Empty), True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ApriConfigurazione()
        Try
            ' A new configuration form is created and owned by this form only when
            ' ActivateOwnedForm returns False. Any exception here is swallowed.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143168637)) Then
                ' Reached only when ActivateOwnedForm reports that no matching form could be
                ' activated. As an owned form it follows this form when minimized or closed.
                Dim frm As New EntryEditForm3()
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Steps run in order inside one Try. An exception stops the remaining steps, including the
    ''' three setting checks, but the Finally block still translates the form.
    ''' </summary>
    Private Sub PurchaseForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Only the first element of CodeChars is compared. Any other value hides the check
            ' box.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                ExtraCheckTwo.Visible = True
            Else
                ExtraCheckTwo.Visible = False
            End If

            ' A scalar result above zero checks the box. Zero and negative results clear it.
            If DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169645)) > 0 Then
                ExtraCheckTwo.Checked = True
            Else
                ExtraCheckTwo.Checked = False
            End If
            ' Settings are loaded here so that Domain, Tenant and LineSeparator hold values before
            ' they are copied into the text boxes.
            DatabaseHelper.LoadSettings()
            'dominio
            ExtraTextThree.Text = DatabaseHelper.Domain
            'Tenant
            ExtraTextTwo.Text = DatabaseHelper.Tenant
            ExtraTextOne.Text = DatabaseHelper.LineSeparator
            _batchSize = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143079976))
            _pageCount = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143080061) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262))
            ' The same comma is used to split the result below, so each comma-separated piece
            ' counts as one item in _pageTotal.
            _selectedPath = DataAccess2.ConcatenateColumn(CallerVerifier.GetString2(-1143080101) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143080161) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1144066343), False)
            ' With no value the message is shown, _pageItems stays Nothing and _pageTotal stays 0,
            ' and loading continues.
            If _selectedPath = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079681)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' A list with a trailing comma, such as "a,b,", splits into 3 pieces, including an
                ' empty last one.
                _pageItems = _selectedPath.Split(","c)
                _pageTotal = _pageItems.Length
            End If
            _rowTarget = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143079862))

            ' Shows the number of listed items against the count read into _pageCount.
            CloseButton.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143079873)), _pageTotal, _pageCount)
            ' Settings are reloaded just before the three checks, so the checks test the freshly
            ' loaded values rather than the text boxes.
            DatabaseHelper.LoadSettings()
            ' Each empty setting closes any splash form first, so the error box is not hidden
            ' behind it.
            If DatabaseHelper.LineSeparator = String.Empty Then
                ' Passing False means no exception is raised when no splash form is open. This
                ' allows repeated calls from each of the checks below.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079456)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The three checks are independent. Each missing setting shows its own error and
                ' opens or activates the configuration form.
                ApriConfigurazione()
            End If
            'controllo dominio
            If DatabaseHelper.Domain = String.Empty Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079647)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ApriConfigurazione()
            End If
            'controllo tenant
            If DatabaseHelper.Tenant = String.Empty Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079254)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ApriConfigurazione()
            End If
        Catch ex As Exception
            ' The message goes both to the grid log and to a ten-second alert.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ItemsGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading fails, so the form is always translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when no items remain and the third check finds nothing. An empty current
    ''' user and any exception both leave the default False.
    ''' </summary>
    Private Function controlloVerificadatiOracle() As Boolean
        ' Each of the four panels gets a log row, a query, a count label, a colour and a button
        ' state. esito starts True and is cleared only by the first and third checks.
        Try
            Dim rec As Integer
            Dim valori As String
            Dim esito As Boolean = True
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143079385)), ItemsGridView, Nothing, String.Empty, False)

            ' _selectedPath goes into the query text unchanged, so this check depends on Load
            ' having filled it.
            _query = CallerVerifier.GetString2(-1143079020) & _selectedPath & CallerVerifier.GetString2(-1143095139)
            rec = DataAccess2.ExecuteScalarInt(_query)
            ' Items still to migrate are the listed total minus those found. For example, 10
            ' listed and 7 found leaves 3.
            _remaining = _pageTotal - rec
            OptionsHintLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143095197)), _remaining, _pageTotal)
            ' Only outstanding items make the result False. The second and fourth checks only
            ' colour their labels and do not affect it.
            If _remaining = 0 Then
                OptionsHintLabel.ForeColor = Drawing.Color.Blue
                OptionsApplyButton.Enabled = False
            Else
                OptionsHintLabel.ForeColor = Drawing.Color.Red
                esito = False
            End If
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143094826)), ItemsGridView, Nothing, String.Empty, False)

            ' This count does not affect the result. Zero turns the label blue and disables the
            ' export button. Any other count turns it green.
            _query = CallerVerifier.GetString2(-1143095013) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143080161) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143094346)
            rec = DataAccess2.ExecuteScalarInt(_query)
            SummaryTotalLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143094518)), rec, _rowTarget)
            If rec = 0 Then
                SummaryTotalLabel.ForeColor = Drawing.Color.Blue
                SummaryExportButton.Enabled = False
            Else
                SummaryTotalLabel.ForeColor = Drawing.Color.Green
            End If
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143094147)), ItemsGridView, Nothing, String.Empty, False)

            ' _batchSize is appended as text. A value of 0 from Load is therefore inserted as "0".
            _query = CallerVerifier.GetString2(-1143093846) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143093968) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143093994) & _batchSize.ToString() & CallerVerifier.GetString2(-1144100262)
            valori = DataAccess2.ConcatenateColumn(_query, CallerVerifier.GetString2(-1144066343), False)
            ' Splitting an empty string still yields one element, so the empty case is set to 0
            ' here rather than counted.
            If valori = String.Empty Then
                rec = 0
            Else
                ' The count is taken from the joined text. For example, "7,9" gives 2.
                rec = valori.Split(","c).Length
            End If
            ReportTitleLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143093575)), rec, _pageTotal)
            If rec > 0 Then
                ' The comma-separated list is kept on the button for later use, and the button
                ' stays enabled.
                ReportPrintButton.Tag = valori
                ReportTitleLabel.ForeColor = Drawing.Color.Red
                esito = False
            Else
                ReportTitleLabel.ForeColor = Drawing.Color.Blue
                ReportPrintButton.Enabled = False
            End If
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143093740)), ItemsGridView, Nothing, String.Empty, False)

            ' Same shape as the third check, but a non-empty result turns the label green and
            ' leaves esito unchanged.
            _query = CallerVerifier.GetString2(-1143093457) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143080161) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143093150)
            valori = DataAccess2.ConcatenateColumn(_query, CallerVerifier.GetString2(-1144066343), False)
            If valori = String.Empty Then
                rec = 0
            Else
                rec = valori.Split(","c).Length
            End If
            FilterHintLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143093159)), rec, _pageTotal)
            If rec > 0 Then
                FilterApplyButton.Tag = valori
                FilterHintLabel.ForeColor = Drawing.Color.Green
            Else
                FilterHintLabel.ForeColor = Drawing.Color.Blue
                FilterApplyButton.Enabled = False
            End If

            ' Loaded on each call, so the two table comparisons below use the current value.
            _currentUser = DatabaseHelper.BuildRecordText(0, String.Empty)
            If _currentUser = String.Empty Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143155260), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaving here skips both table comparisons and returns False.
                Exit Function
            End If
            ExtraLabelOne.Text = String.Empty
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143092846)), ItemsGridView, Nothing, String.Empty, False)
            _query = CallerVerifier.GetString2(-1143092937)
            ' The source table is read through DataAccess2, and the matching target table is read
            ' through DatabaseHelper under the same table name.
            Dim dtG As DataTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1143092536))
            ' The target-side query is built with the separator setting and runs as the current
            ' user, while the source table comes from DataAccess2.
            _query = CallerVerifier.GetString2(-1143084162) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143084229)
            Dim dtT As DataTable = DatabaseHelper.FillTable(_query, CallerVerifier.GetString2(-1143092536), _currentUser)
            ' Different row counts mean there is still something to align, so the label stays
            ' green and enabled. Equal counts are shown blue and disabled.
            If Not controlloDatatableEquals(dtG, dtT) Then
                ExtraLabelOne.ForeColor = Drawing.Color.Green
                ExtraLabelOne.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143092515))
            Else
                ExtraLabelOne.ForeColor = Drawing.Color.Blue
                ExtraLabelOne.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143092632))
                ExtraLabelOne.Enabled = False
            End If
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143092649)), ItemsGridView, Nothing, String.Empty, False)
            ' The second pair repeats the first comparison with different queries and updates
            ' ExtraLabelTwo.
            _query = CallerVerifier.GetString2(-1143092238)
            dtG = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1143092304))
            _query = CallerVerifier.GetString2(-1143092352) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143092401)
            dtT = DatabaseHelper.FillTable(_query, CallerVerifier.GetString2(-1143092304), _currentUser)
            If Not controlloDatatableEquals(dtG, dtT) Then
                ExtraLabelTwo.ForeColor = Drawing.Color.Green
                ExtraLabelTwo.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143092386))
            Else
                ExtraLabelTwo.ForeColor = Drawing.Color.Blue
                ExtraLabelTwo.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143092457))
                ExtraLabelTwo.Enabled = False
            End If
            ' Assigned only after every step succeeds. The early exit and the Catch both leave the
            ' function's default value, False.
            controlloVerificadatiOracle = esito
        Catch ex As Exception
            ' An exception in any step skips the later panels, so their labels keep their previous
            ' text and colour.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ItemsGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Function

    ''' <summary>
    ''' Compares only row counts, not content. Two tables with the same number of rows count as
    ''' equal, e.g. 5 rows against 5 rows returns True even if the values differ.
    ''' </summary>
    Private Function controlloDatatableEquals(ByVal dt1 As DataTable, ByVal dt2 As DataTable) As Boolean
        Try
            ' Both Nothing is equal. If only one is Nothing, the Rows access below throws, and the
            ' Catch turns that into False.
            If dt1 Is Nothing And dt2 Is Nothing Then
                controlloDatatableEquals = True
                Exit Function
            End If
            ' For example, 5 rows against 4 returns False, whatever the contents of the rows.
            If dt1.Rows.Count <> dt2.Rows.Count Then
                controlloDatatableEquals = False
                Exit Function
            End If
            controlloDatatableEquals = True
        Catch
            controlloDatatableEquals = False
        End Try
    End Function

End Class
