' Builds the main form's button panels from stored layout values and database queries, then fills
' the item panel with tiles when a category is picked. PopulateNavigation applies splitter
' positions and fonts, then calls RebuildButtons for the action strip and RebuildMenuButtons for
' the menu. It then adds category buttons read from either a DataAccess or a DataAccess2 reader,
' depending on DataAccess.IsDirty. Each category button is wired to OnCategoryClick, which clears
' the item panel and refills it from a query built around the clicked button's Tag. The shared
' field _buttonPanel names the panel that the next ProcessingState.AddButton call fills, so each
' block reassigns it through GetPanelByMode before adding. ButtonCodes decides which optional
' action buttons appear and in what order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Splitter positions read by PopulateNavigation. A TopSplitPosition of zero or less hides the
    ''' first pane of TopSplit instead of positioning the splitter. BottomSplitPosition also sets
    ''' the height of ItemsGrid.
    ''' </summary>
    Private TopSplitPosition As Integer
    Private DetailSplitPosition As Integer
    Private BottomSplitPosition As Integer
    Private FilterSplitPosition As Integer
    Public HeaderFontSize As Integer
    Public CategoryButtonWidth As Integer
    Public ProcessButtonHeight As Integer
    Public CategoryButtonHeight As Integer
    Public CategoryFontSize As Integer
    Public DetailWidth As Integer
    Public DetailHeight As Integer
    Public DetailFontSize As Integer
    Public ActionButtonHeight As Integer
    Public ActionFontSize As Integer
    Public ProcessFontSize As Integer
    ''' <summary>
    ''' Panel modes are passed as bytes to GetPanelByMode to choose a target panel. The value 7 is
    ''' special: category and item panels then call RebuildButtons2 instead of being cleared, the
    ''' menu gets a single button that rebuilds it on click, and StartPanelMode 7 suppresses the
    ''' automatic RenderGroupTiles call.
    ''' </summary>
    Private CategoryPanelMode, ItemPanelMode, StartPanelMode, MenuPanelMode As Integer
    Public MenuButtonWidth, MenuButtonHeight, MenuFontSize As Integer
    ''' <summary>
    ''' When non-empty, PopulateNavigation adds one extra category button that runs
    ''' RenderGroupTiles.
    ''' </summary>
    Private CategoryFilter As String
    ''' <summary>
    ''' Selects which category query PopulateNavigation runs. Together with GroupLevel, it also
    ''' decides whether OnCategoryClick shows subgroup buttons before the item tiles.
    ''' </summary>
    Public UseGroupQuery As Boolean
    Public ProcessStyle As String
    ''' <summary>
    ''' Passed to PickLabel with each tile row's integer column to choose that tile's group and
    ''' tooltip.
    ''' </summary>
    Public TileGroups As String
    Public TileTooltips As String
    Public MenuGroup As String
    Private CategoryStyle As String
    Private CategoryTooltip As String
    Private ProcessGroup As String
    Private ProcessTooltip As String
    Private ActionStyle As String
    Private ActionGroup As String
    Private ActionTooltip As String
    ''' <summary>
    ''' GroupLevel above zero, with UseGroupQuery set, shows subgroups and tiles. GroupLevel zero
    ''' shows tiles only. Any other combination leaves the cleared item panel empty.
    ''' </summary>
    Public GroupLevel, CategoryButtonMode, TileButtonMode, ActionButtonMode As Integer
    ''' <summary>
    ''' Per-button key strings, each passed to AddButton after the tooltip argument for its matching
    ''' action button.
    ''' </summary>
    Public ReloadKey As String
    Public SubFormKey As String
    Public CategoryKey As String
    Public ReportKey As String
    Public DecrementKey As String
    Public EditKey As String
    Public DetailsKey As String
    Public RemoveKey As String
    Public PriceKey As String
    Public ButtonsKey As String
    ''' <summary>
    ''' True makes PopulateNavigation load ConnectionString from a stored string; otherwise
    ''' ConnectionString is set to String.Empty.
    ''' </summary>
    Private UseFixedConnection As Boolean
    Public ShowCountLabel As Boolean
    ''' <summary>
    ''' Entries read in list order by RebuildButtons. The characters at index 3 and 4 give the
    ''' button code, so an entry shorter than five characters throws and stops the remaining
    ''' buttons.
    ''' </summary>
    Private ButtonCodes As System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' Number of decimals FormatAmount uses for the amount shown on each item tile.
    ''' </summary>
    Public AmountDecimals As Integer
    Private FindLookUp As RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Only reassigned when MainMenuHelper.SentinelValue equals 784512; otherwise it keeps its
    ''' current value.
    ''' </summary>
    Private EnableSearch As Boolean

    ''' <summary>
    ''' Shows DetailForm2 for ProcessingState.PrimaryRecord as an owned form and then disables this
    ''' form. Any exception is swallowed, so a failed open leaves the main form as it was.
    ''' </summary>
    Private Sub OpenSubForm()
        Try
            Try

                ' A new detail form is built only when ActivateOwnedForm returns False, so a
                ' second click does not open a duplicate.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143064086)) = False Then
                    Dim artyfrm As New DetailForm2(DetailFontSize, DetailWidth, DetailHeight, _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, ProcessingState.PrimaryRecord.Id)
                    Me.AddOwnedForm(artyfrm)
                    artyfrm.Show()
                    ' Disabled after Show, so the owned form is already on screen and is the only
                    ' window that takes input.
                    Me.Enabled = False
                End If

            Catch ex As Exception

            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the action strip in FilterPanel. The reload button needs a logged-in user, and the
    ''' record-editor button needs a matching CodeChars(0) and a non-empty DateFormat. The remaining
    ''' buttons follow ButtonCodes in list order.
    ''' </summary>
    Private Sub RebuildButtons()
        Try

            _buttonPanel = FilterPanel
            ' Layout is suspended so the whole batch of buttons is laid out once; the Finally
            ' block resumes it even after an error.
            _buttonPanel.SuspendLayout()
            If MainMenuHelper.IsLoggedIn Then
                ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064068)), CallerVerifier.GetString2(-1143065059), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf TableLoader.LoadAllTables, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, ReloadKey, ActionButtonMode, Nothing)
            End If
            ' The record-editor button depends on both this character check and DateFormat having
            ' a length above zero.
            If CType(FormLauncher.CodeChars(0), String) = CallerVerifier.GetString2(-1144101506) Then
                If DateFormat.Length > 0 Then ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144022030)), CallerVerifier.GetString2(-1144004860), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenRecordEditor, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, DateFormat, ActionButtonMode, Nothing)
            End If
            For i = 0 To ButtonCodes.Count - 1
                Dim GenerateButton As String = ButtonCodes.Item(i)
                ' Entries whose first two characters equal the stored marker are skipped entirely.
                If Not GenerateButton.Substring(0, 2) = CallerVerifier.GetString2(-1144186128) Then
                    ' The two-character substring is converted implicitly to the Byte parameter,
                    ' so "12" becomes code 12. A non-numeric substring throws here and is caught
                    ' by the handler below.
                    AddButtonForCode(GenerateButton.Substring(3, 2))
                End If
            Next
        Catch ex As Exception
            ' On failure the error is shown, buttons added before the failure stay on the panel,
            ' and later codes are not processed.
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143064105) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _buttonPanel.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Maps codes 1 to 22 to one action button each; any other code adds nothing. Every case passes
    ''' the same font, position, height, style, group, tooltip and mode values; only the caption,
    ''' second argument, handler and key differ. Errors are swallowed, so one bad button does not
    ''' abort the caller's loop.
    ''' </summary>
    Private Sub AddButtonForCode(ByVal code As Byte)
        Try
            Select Case code
                Case 1
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), CallerVerifier.GetString2(-1144004860), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf ShowSummary, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, DrawerCommand, ActionButtonMode, Nothing)
                Case 2
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143065078)), CallerVerifier.GetString2(-1143065059), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf RefreshFocusedRow, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, DisplayLine1, ActionButtonMode, Nothing)
                Case 3
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144023239)), CallerVerifier.GetString2(-1144099316), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf ShowOrUpdateRecord, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, ResetCommand, ActionButtonMode, Nothing)
                Case 4
                    ' Code 4 adds its button only when CodeChars(0) also matches, the same
                    ' condition RebuildButtons uses for the record-editor button.
                    If CType(FormLauncher.CodeChars(0), String) = CallerVerifier.GetString2(-1144101506) Then ProcessingState.AddButton(_buttonPanel, CallerVerifier.GetString2(-1143065068), CallerVerifier.GetString2(-1144099316), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf ReloadItemsPanel, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, DisplayLine3, ActionButtonMode, Nothing)
                Case 5
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144011280)), CallerVerifier.GetString2(-1144099316), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf RefreshReport, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, ReportKey, ActionButtonMode, Nothing)
                Case 6
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064581)), CallerVerifier.GetString2(-1144101506), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OnRowClicked, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, ExportCaption, ActionButtonMode, Nothing)
                Case 7
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144264735)), CallerVerifier.GetString2(-1144118448), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf MoveToPreviousRow, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, OrCaption, ActionButtonMode, Nothing)
                Case 8
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144265208)), CallerVerifier.GetString2(-1144116718), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf MoveToNextRow, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, AddKey, ActionButtonMode, Nothing)
                Case 9
                    ' Codes 9 to 12 pass their captions without TranslationModule.Translate,
                    ' unlike most other codes.
                    ProcessingState.AddButton(_buttonPanel, CallerVerifier.GetString2(-1143064612), CallerVerifier.GetString2(-1144033896), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf IncrementQuantity, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, AidKey, ActionButtonMode, Nothing)
                Case 10
                    ProcessingState.AddButton(_buttonPanel, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144110061), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf DecrementQuantity, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, DecrementKey, ActionButtonMode, Nothing)
                Case 11
                    ProcessingState.AddButton(_buttonPanel, CallerVerifier.GetString2(-1143064661), CallerVerifier.GetString2(-1144033957), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenItemEditForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, EditKey, ActionButtonMode, Nothing)
                Case 12
                    ProcessingState.AddButton(_buttonPanel, CallerVerifier.GetString2(-1143064670), CallerVerifier.GetString2(-1144033904), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenItemDetailsForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, DetailsKey, ActionButtonMode, Nothing)
                Case 13
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064647)), CallerVerifier.GetString2(-1144033397), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenItemRemoveForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, RemoveKey, ActionButtonMode, Nothing)
                Case 14
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144122928)), CallerVerifier.GetString2(-1144245441), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenDiscountForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, IntKey, ActionButtonMode, Nothing)
                Case 15
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064698)), CallerVerifier.GetString2(-1144033944), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenPriceForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, PriceKey, ActionButtonMode, Nothing)
                Case 16
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064709)), CallerVerifier.GetString2(-1144186161), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenQuantityForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, LetKey, ActionButtonMode, Nothing)
                Case 17
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064744)), CallerVerifier.GetString2(-1143064775), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenTaxForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, AuthCode, ActionButtonMode, Nothing)
                Case 18
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064784)), CallerVerifier.GetString2(-1143064343), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenSubForm, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, SubFormKey, ActionButtonMode, Nothing)
                Case 19
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064352)), CallerVerifier.GetString2(-1143064413), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OnRefreshListClick, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, CurrencyCode, ActionButtonMode, Nothing)
                Case 20
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064390)), CallerVerifier.GetString2(-1144033945), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf LoadButtons, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, ButtonsKey, ActionButtonMode, Nothing)
                Case 21
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064473)), CallerVerifier.GetString2(-1144136686), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenGroupingDialog, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, DecimalFormat, ActionButtonMode, Nothing)
                Case 22
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064532)), CallerVerifier.GetString2(-1143064557), ActionFontSize, ButtonY, ActionButtonHeight, AddressOf OpenExportDialog, CanNavigate, ActionStyle, ActionGroup, ActionTooltip, RefKey, ActionButtonMode, Nothing)
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works on the focused grid row. It copies one column's value into a second column, resets the
    ''' first to DefaultAmount, sets a flag column to True, and leaves that row as the only
    ''' selection. The copy must come before the reset, or the saved value would already be
    ''' DefaultAmount. The Finally block moves focus to SearchEdit even after an error, so the grid
    ''' only holds focus briefly.
    ''' </summary>
    Private Sub RefreshFocusedRow()
        Try

            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144745651)), ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110))))
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), DefaultAmount)
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144745687)), True)
            ItemsGridView.ClearSelection()
            ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)
            ItemsGrid.Select()

        Catch
        Finally
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the whole navigation area on load. LoadLayoutFromXml runs before any split, size or
    ''' font field is read. An exception shows a ten-second alert, and the Finally block still wires
    ''' ApplyButton.
    ''' </summary>
    Private Sub PopulateNavigation()
        Try
            LoadLayoutFromXml()
            CountLabel.Visible = ShowCountLabel
            If UseFixedConnection Then
                ConnectionString = CallerVerifier.GetString2(-1144108132)
            Else
                ConnectionString = String.Empty
            End If
            ' CaptureFindText runs when the search lookup closes. Each call to this method adds
            ' the handler again.
            AddHandler FindLookUp.CloseUp, AddressOf CaptureFindText
            SecondTabPage.PageVisible = False
            If TopSplitPosition > 0 Then
                TopSplit.SplitterPosition = TopSplitPosition
            Else
                TopSplit.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
            End If
            MainSplit.SplitterPosition = CountP
            ListSplit.SplitterPosition = CountW
            SideSplit.SplitterPosition = CountJ
            DetailSplit.SplitterPosition = DetailSplitPosition
            BottomSplit.SplitterPosition = BottomSplitPosition
            FilterSplit.SplitterPosition = FilterSplitPosition
            ' A CountV of zero shows only the first pane of MainSplit. Otherwise the second pane's
            ' height becomes CountV and its width is kept; the Point converts implicitly to a
            ' Size.
            If CountV = 0 Then
                MainSplit.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            Else
                MainSplit.Panel2.Size = New Point(MainSplit.Panel2.Width, CountV)
            End If

            ' ItemsGrid sits 2 pixels below TitleEdit and is as tall as BottomSplitPosition minus
            ' the title height. For example, a title at Y 10 with height 24 and
            ' BottomSplitPosition 400 puts the grid at Y 36 with height 376.
            Dim Y As Integer = TitleEdit.Location.Y
            Dim Height As Integer = TitleEdit.Height
            ItemsGrid.Location = New Point(0, Y + Height + 2)
            ItemsGrid.Height = BottomSplitPosition - Height - 0

            ' The action strip is built before the menu and category buttons, and RebuildButtons
            ' leaves _buttonPanel pointing at FilterPanel.
            RebuildButtons()

            ' In mode 7 the menu is not built yet; a single button calls RebuildMenuButtons when
            ' clicked.
            If MenuPanelMode = 7 Then
                ProcessingState.AddButton(FilterPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144339703)), CallerVerifier.GetString2(-1144101506), MenuFontSize, MenuButtonWidth, MenuButtonHeight, AddressOf RebuildMenuButtons, AllowSubmit, MenuCaption, MenuGroup, MenuTooltip, String.Empty, 7, Nothing)
            Else
                RebuildMenuButtons()
            End If
            If CategoryFilter.Length > 0 Then
                _buttonPanel = GetPanelByMode(CByte(CategoryPanelMode))
                ' The single-line If puts all three colon-separated statements in the Else branch,
                ' so a non-7 panel is emptied before the filter button is added.
                If CategoryPanelMode = 7 Then RebuildButtons2() Else _buttonPanel.SuspendLayout() : _buttonPanel.Controls.Clear() : _buttonPanel.ResumeLayout()
                ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064157)), CallerVerifier.GetString2(-1144099316), CategoryFontSize, CategoryButtonWidth, CategoryButtonHeight, AddressOf RenderGroupTiles, CanSelect, CategoryStyle, GroupName, CategoryTooltip, CategoryKey, CategoryButtonMode, Nothing)
            End If
            ' A positive count from this scalar query adds a button for ShowOrUpdateRecord. If
            ' FlagM is set, that record view is also shown immediately.
            If DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143064178)) > 0 Then
                _buttonPanel = GetPanelByMode(CByte(CategoryPanelMode))
                ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143064204)), CallerVerifier.GetString2(-1143065059), CategoryFontSize, CategoryButtonWidth, CategoryButtonHeight, AddressOf ShowOrUpdateRecord, CanSelect, CategoryStyle, GroupName, CategoryTooltip, DisplayLine2, CategoryButtonMode, Nothing)
                If FlagM Then ShowOrUpdateRecord()
            End If
            If MainMenuHelper.SentinelValue = 784512 Then
                If CType(FormLauncher.CodeChars(0), String) = CallerVerifier.GetString2(-1144101506) Then EnableSearch = True Else EnableSearch = False
            End If
            ' And does not short-circuit, so HasPendingOrders runs even when EnableSearch is
            ' False.
            If EnableSearch And HasPendingOrders() Then
                _buttonPanel = GetPanelByMode(CByte(CategoryPanelMode))
                ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144745513)), CallerVerifier.GetString2(-1144004860), CategoryFontSize, CategoryButtonWidth, CategoryButtonHeight, AddressOf RenderSearchTiles, CanSelect, CategoryStyle, GroupName, CategoryTooltip, CategoryKey, CategoryButtonMode, Nothing)
            End If

            ' When CodeChars(1) does not match, the status label, path editor and preview are all
            ' hidden.
            If CType(FormLauncher.CodeChars(1), String) <> CallerVerifier.GetString2(-1144101506) Then
                StatusLabel.Visible = False
                PathEdit.Visible = False
                Preview.Visible = False
            End If
            ' The query text goes into DataAccess.ControlTypeName, which the reader calls below
            ' read back.
            If UseGroupQuery Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143064237) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143063846), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143063880)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143063645) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143063717), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143063770)
            End If
            ' IsDirty chooses the DataAccess reader over the DataAccess2 reader. Both branches
            ' turn each row into a category button from the same three columns, with
            ' OnCategoryClick as the handler.
            If DataAccess.IsDirty Then
                Dim sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                ' An empty result adds no buttons and leaves _buttonPanel as the last panel
                ' assigned.
                If sqlReader.HasRows Then
                    _buttonPanel = GetPanelByMode(CByte(CategoryPanelMode))
                    _buttonPanel.SuspendLayout()
                    While sqlReader.Read()
                        ProcessingState.AddButton(_buttonPanel, sqlReader(CallerVerifier.GetString2(-1144246832)), sqlReader(CallerVerifier.GetString2(-1144101327)), CategoryFontSize, CategoryButtonWidth, CategoryButtonHeight, AddressOf OnCategoryClick, CanSelect, CategoryStyle, GroupName, CategoryTooltip, sqlReader(CallerVerifier.GetString2(-1144010703)), CategoryButtonMode, Nothing)
                    End While
                    _buttonPanel.ResumeLayout()
                End If
                sqlReader.Close()
                sqlReader = Nothing
            Else
                Dim oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    _buttonPanel = GetPanelByMode(CByte(CategoryPanelMode))
                    _buttonPanel.SuspendLayout()
                    While oleReader.Read()
                        ProcessingState.AddButton(_buttonPanel, oleReader(CallerVerifier.GetString2(-1144246832)), oleReader(CallerVerifier.GetString2(-1144101327)), CategoryFontSize, CategoryButtonWidth, CategoryButtonHeight, AddressOf OnCategoryClick, CanSelect, CategoryStyle, GroupName, CategoryTooltip, oleReader(CallerVerifier.GetString2(-1144010703)), CategoryButtonMode, Nothing)
                    End While
                    _buttonPanel.ResumeLayout()
                End If
                oleReader.Close()
                oleReader = Nothing
            End If
            ' The header font uses HeaderFontSize and the row font uses LimitB, both with the same
            ' font family name.
            ItemsGridView.Appearance.HeaderPanel.Font = New Font(CallerVerifier.GetString2(-1144102588), HeaderFontSize)
            ItemsGridView.Appearance.Row.Font = New Font(CallerVerifier.GetString2(-1144102588), LimitB)
            ' Renders group tiles at startup only when AutoSelectFirst is set and StartPanelMode
            ' is not 7.
            If AutoSelectFirst And StartPanelMode <> 7 Then RenderGroupTiles(Nothing, Nothing)
        Catch ex As Exception
            ' The alert stays for 10000 milliseconds, which is ten seconds.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143063477) + ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so ApplyButton is wired to RunProcess even when an earlier step
            ' failed.
            ProcessingState.StyleButton(ApplyButton, ProcessFontSize, CountH, ProcessButtonHeight, AddressOf RunProcess, FlagI, ProcessStyle, ProcessGroup, ProcessTooltip, String.Empty, 7, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for category buttons. It picks the item panel by ItemPanelMode, clears it (or calls
    ''' RebuildButtons2 in mode 7), then refills it based on the clicked button's Tag. With
    ''' UseGroupQuery and GroupLevel above zero it adds subgroup buttons before the tiles; with
    ''' GroupLevel zero it adds tiles only.
    ''' </summary>
    Private Sub OnCategoryClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The sender is assumed to be a SimpleButton; any other sender throws here and ends in
            ' the error message.
            Dim Btn As DevExpress.XtraEditors.SimpleButton = sender
            _buttonPanel = GetPanelByMode(CByte(ItemPanelMode))
            If ItemPanelMode = 7 Then RebuildButtons2() Else _buttonPanel.SuspendLayout() : _buttonPanel.Controls.Clear() : _buttonPanel.ResumeLayout()
            ' A Tag equal to the stored marker only clears ControlTypeName, leaving the item panel
            ' empty.
            If Btn.Tag = CallerVerifier.GetString2(-1144099316) Then
                DataAccess.ControlTypeName = String.Empty
            Else
                If UseGroupQuery And GroupLevel > 0 Then
                    DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143063481), Btn.Tag)
                    ItemTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143063190))
                    ' If the table comes back as Nothing, the button's text appears in the error,
                    ' and Exit Sub still runs the Finally block.
                    If ItemTable Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1143063171), Btn.Text), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' Subgroup buttons use LoadCategoryButtons as their handler and pass an empty
                    ' key.
                    For Each drow In ItemTable.Rows
                        ProcessingState.AddButton(_buttonPanel, drow(CallerVerifier.GetString2(-1144246832)), drow(CallerVerifier.GetString2(-1144101327)), CategoryFontSize, CategoryButtonWidth, CategoryButtonHeight, AddressOf LoadCategoryButtons, CanSelect, CategoryStyle, GroupName, CategoryTooltip, String.Empty, CategoryButtonMode, Nothing)
                    Next
                    ' UseGroupQuery is True inside this branch, so IIf always supplies its first
                    ' fragment here. IIf still evaluates both arguments.
                    DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143063278), DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143060706), CallerVerifier.GetString2(-1144100244)), IIf(UseGroupQuery, CallerVerifier.GetString2(-1144231981), CallerVerifier.GetString2(-1144232469)), Btn.Tag)
                    If DataAccess.IsDirty Then
                        Dim sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                        If sqlReader.HasRows Then
                            _buttonPanel.SuspendLayout()
                            While sqlReader.Read
                                ' Each tile's caption is FormatAmount applied to a text column,
                                ' AmountDecimals and a decimal column. Its group and tooltip come
                                ' from PickLabel with the row's integer column. A null value in a
                                ' converted column throws and aborts the rest of the tiles.
                                ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(sqlReader(CallerVerifier.GetString2(-1144123753))), AmountDecimals, CDec(sqlReader(CallerVerifier.GetString2(-1144232649)))), sqlReader(CallerVerifier.GetString2(-1144101327)), TileFontSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(sqlReader(CallerVerifier.GetString2(-1144937834))), TileGroups), PickLabel(CInt(sqlReader(CallerVerifier.GetString2(-1144937834))), TileTooltips), sqlReader(CallerVerifier.GetString2(-1144010703)), TileButtonMode, Nothing)
                            End While
                            _buttonPanel.ResumeLayout()
                        End If
                        Finally
                        sqlReader.Close()
                        End Try
                        sqlReader = Nothing
                    Else
                        Dim oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                        If oleReader.HasRows Then
                            _buttonPanel.SuspendLayout()
                            While oleReader.Read
                                ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(oleReader(CallerVerifier.GetString2(-1144123753))), AmountDecimals, CDec(oleReader(CallerVerifier.GetString2(-1144232649)))), oleReader(CallerVerifier.GetString2(-1144101327)), TileFontSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(oleReader(CallerVerifier.GetString2(-1144937834))), TileGroups), PickLabel(CInt(oleReader(CallerVerifier.GetString2(-1144937834))), TileTooltips), oleReader(CallerVerifier.GetString2(-1144010703)), TileButtonMode, Nothing)
                            End While
                            _buttonPanel.ResumeLayout()
                        End If
                        Finally
                        oleReader.Close()
                        End Try
                        oleReader = Nothing
                    End If

                    _buttonPanel.ResumeLayout()
                ElseIf GroupLevel = 0 Then
                    DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1143062554), DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143060706), CallerVerifier.GetString2(-1144100244)), IIf(UseGroupQuery, CallerVerifier.GetString2(-1144231981), CallerVerifier.GetString2(-1144232469)), Btn.Tag)
                    If DataAccess.IsDirty Then
                        Dim sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                        If sqlReader.HasRows Then
                            _buttonPanel.SuspendLayout()
                            While sqlReader.Read
                                ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(sqlReader(CallerVerifier.GetString2(-1144123753))), AmountDecimals, CDec(sqlReader(CallerVerifier.GetString2(-1144232649)))), sqlReader(CallerVerifier.GetString2(-1144101327)), TileFontSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(sqlReader(CallerVerifier.GetString2(-1144937834))), TileGroups), PickLabel(CInt(sqlReader(CallerVerifier.GetString2(-1144937834))), TileTooltips), sqlReader(CallerVerifier.GetString2(-1144010703)), TileButtonMode, Nothing)
                            End While
                            _buttonPanel.ResumeLayout()
                        End If
                        Finally
                        sqlReader.Close()
                        End Try
                        sqlReader = Nothing
                    Else
                        Dim oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        Try
                        If oleReader.HasRows Then
                            _buttonPanel.SuspendLayout()
                            While oleReader.Read
                                ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(oleReader(CallerVerifier.GetString2(-1144123753))), AmountDecimals, CDec(oleReader(CallerVerifier.GetString2(-1144232649)))), oleReader(CallerVerifier.GetString2(-1144101327)), TileFontSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(oleReader(CallerVerifier.GetString2(-1144937834))), TileGroups), PickLabel(CInt(oleReader(CallerVerifier.GetString2(-1144937834))), TileTooltips), oleReader(CallerVerifier.GetString2(-1144010703)), TileButtonMode, Nothing)
                            End While
                            _buttonPanel.ResumeLayout()
                        End If
                        Finally
                        oleReader.Close()
                        End Try
                        oleReader = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            ' Tiles added before the failure remain on the panel.
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143078687) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' In mode 7 the results page is hidden, and layout is resumed even after Exit Sub or
            ' an error.
            If ItemPanelMode = 7 Then SetResultsPageVisible(False)
            _buttonPanel.ResumeLayout()
        End Try
    End Sub

End Class
