' Builds the main form's button menus and opens the forms and reports those buttons lead to.
' RebuildMenuButtons picks a target panel and turns each enabled MenuEntries string into a code
' that AddMenuButton maps to one ProcessingState.AddButton call. LoadItemsFromList and
' LoadItemsFromDatabase refill a panel from a delimited string or from a query. All three reassign
' the shared _buttonPanel, and every AddButton call lands on the panel picked last. Most form
' handlers stop when FormLauncher.ActivateOwnedForm returns True, and otherwise create the form
' and register it with AddOwnedForm.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the lookup grid for the focused ItemsGridView row, keyed by its NrIdHin value; menu
    ''' codes 14 and 20 both wire to it. The id is read with CInt, so an empty (DBNull) cell throws,
    ''' and the empty Catch means nothing opens.
    ''' </summary>
    Private Sub OpenSelectedRecord()
        Try
            Dim idh As Integer = CInt(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("NrIdHin")))
            FormLauncher.OpenRepositoryLookUpGrid(Me, idh, ItemsGrid, String.Empty, Nothing, False, Nothing, ItemsGridView, Nothing, Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new ConfigurationEditForm in blank mode (first argument True, id 0) as a non-modal
    ''' owned form; menu code 21. There is no ActivateOwnedForm check here, so each click opens
    ''' another instance.
    ''' </summary>
    Private Sub ShowBlankEntryForm()
        Dim slp As New ConfigurationEditForm(True, 0, False, Nothing, False, False)
        Me.AddOwnedForm(slp)
        slp.Show()
    End Sub

    ''' <summary>
    ''' Opens the same form as ShowBlankEntryForm, but with the first argument False and the id
    ''' taken from ProcessingState.PrimaryRecord.DefaultEntryId; menu code 22. Any exception while
    ''' reading that id or creating the form is caught, and nothing opens.
    ''' </summary>
    Private Sub ShowDefaultEntryForm()
        Try
            Dim slp As New ConfigurationEditForm(False, ProcessingState.PrimaryRecord.DefaultEntryId, False, Nothing, False, False)
            Me.AddOwnedForm(slp)
            slp.Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Appends the button for one menu code to the current _buttonPanel, so the caller must set
    ''' _buttonPanel first. Codes 1 to 25 are handled; any other value matches no Case and adds
    ''' nothing, and code 6 adds two buttons. Every button shares the menu size, font, AllowSubmit,
    ''' caption, image and tooltip settings. Buttons differ in caption, second text argument,
    ''' handler, and the per-case value passed before the style. Codes 8, 13, 14 and 17 add their
    ''' button only when a condition holds.
    ''' </summary>
    Private Sub AddMenuButton(ByVal idperioada As Byte)
        Try
            Select Case idperioada
                Case 1
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143075171)), CallerVerifier.GetString2(-1144004860), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf RunPendingAction), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, DeviceModel, MenuButtonStyle, Nothing)
                Case 2
                    ' Code 2 is the only case with a literal second text argument. Its handler,
                    ' LoadItemsFromDatabase, either opens a selection grid or refills the panel,
                    ' depending on _selectionMode.
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144281934)), "P", MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf LoadItemsFromDatabase), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CustomerCode, MenuButtonStyle, Nothing)
                Case 3
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144046671)), CallerVerifier.GetString2(-1144118448), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OnAddItemClick), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CustomerName, MenuButtonStyle, Nothing)
                Case 4
                    ' The caption is one of two translated strings, chosen by UseAltCaption. The
                    ' handler is a lambda that calls OpenSubForm with no arguments, whereas code
                    ' 24 binds OpenSubForm directly.
                    ProcessingState.AddButton(_buttonPanel, CStr(IIf(UseAltCaption, TranslationModule.Translate(CallerVerifier.GetString2(-1144854105)), TranslationModule.Translate(CallerVerifier.GetString2(-1144342076)))), CallerVerifier.GetString2(-1144116718), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(Sub() OpenSubForm()), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CustomerAddress, MenuButtonStyle, Nothing)
                Case 5
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144025067)), CallerVerifier.GetString2(-1144033944), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf CheckConnectionAsync), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CashierName, MenuButtonStyle, Nothing)
                    ' Keeps a reference to the button just created by taking the last control in
                    ' the panel. This holds only if AddButton appends the new button at the end of
                    ' Controls. StatusButton stays unchanged when code 5 never appears in the
                    ' menu.
                    StatusButton = CType(_buttonPanel.Controls(_buttonPanel.Controls.Count - 1), DevExpress.XtraEditors.SimpleButton)
                Case 6
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144202078)), CallerVerifier.GetString2(-1144186161), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ShowCurrentRecordReport), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, ReceiptTime, MenuButtonStyle, Nothing)
                    ' Code 6 adds a second button that opens ShowRecordReport. It passes an empty
                    ' string and the literal style 7 instead of MenuButtonStyle.
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143075216)), CallerVerifier.GetString2(-1143075269), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ShowRecordReport), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, String.Empty, 7, Nothing)
                Case 7
                    ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144191158)), CallerVerifier.GetString2(-1143075279), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenListForm), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, StoreName, MenuButtonStyle, Nothing)
                ' Code 8 adds its button only when the element at index 7 of
                ' FormLauncher.CodeChars, converted to a string, equals "P".
                Case 8 : If CStr(FormLauncher.CodeChars(7)) = "P" Then ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144747015)), CallerVerifier.GetString2(-1143075320), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenDetailForm), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, TerminalId, MenuButtonStyle, Nothing)
                Case 9 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143075321)), CallerVerifier.GetString2(-1144099316), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf CloseForm), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, PrinterCodePage, MenuButtonStyle, Nothing)
                Case 10 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143074846)), CallerVerifier.GetString2(-1144033896), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenItems), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, StoreAddress, MenuButtonStyle, Nothing)
                Case 11 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144149968)), CallerVerifier.GetString2(-1144110061), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenRecordEditor), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CustomerTaxId, MenuButtonStyle, Nothing)
                Case 12 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144853244)), CallerVerifier.GetString2(-1144033957), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OnExportClick), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CustomerEmail, MenuButtonStyle, Nothing)
                ' Codes 13 and 14 use StringF and StringG as captions without translation, and
                ' skip the button when the string is empty. A Nothing value throws on Length and
                ' reaches the alert in the Catch.
                Case 13 : If StringF.Length > 0 Then ProcessingState.AddButton(_buttonPanel, StringF, CallerVerifier.GetString2(-1144033904), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenNewWindow), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CashierCode, MenuButtonStyle, Nothing)
                Case 14 : If StringG.Length > 0 Then ProcessingState.AddButton(_buttonPanel, StringG, CallerVerifier.GetString2(-1144033397), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenSelectedRecord), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, ReceiptNumber, MenuButtonStyle, Nothing)
                Case 15 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143074873)), CallerVerifier.GetString2(-1144186170), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf PrintFirstReport), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, DateFormat, MenuButtonStyle, Nothing)
                Case 16 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143074910)), CallerVerifier.GetString2(-1143074931), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf PrintSecondReport), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, NumberFormat, MenuButtonStyle, Nothing)
                ' Both CodeSuffix and CodeFormat must be non-empty, and And evaluates both Length
                ' calls. CodeFormat becomes the caption, and TitleText() and TitleButtonStyle
                ' replace the usual per-case value and style. The handler rebuilds the panel from
                ' the CodeSuffix parts.
                Case 17 : If CodeSuffix.Length > 0 And CodeFormat.Length > 0 Then ProcessingState.AddButton(_buttonPanel, CodeFormat, CallerVerifier.GetString2(-1144245441), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf LoadItemsFromList), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, TitleText(), TitleButtonStyle, Nothing)
                ' Code 18 shares OpenNewWindow with code 13, and code 20 shares OpenSelectedRecord
                ' with code 14, so each pair opens the same target.
                Case 18 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144211503)), CallerVerifier.GetString2(-1143074940), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenNewWindow), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, HeaderText, MenuButtonStyle, Nothing)
                Case 19 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143074925)), CallerVerifier.GetString2(-1143064413), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf RefreshLookups), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, ReceiptFooter, MenuButtonStyle, Nothing)
                Case 20 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143074954)), CallerVerifier.GetString2(-1144033945), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenSelectedRecord), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, ReceiptHeader, MenuButtonStyle, Nothing)
                Case 21 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143075037)), CallerVerifier.GetString2(-1144136686), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ShowBlankEntryForm), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CompanyName, MenuButtonStyle, Nothing)
                Case 22 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143075066)), CallerVerifier.GetString2(-1143064557), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ShowDefaultEntryForm), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CompanyAddress, MenuButtonStyle, Nothing)
                ' Codes 23 to 25 use AltButtonStyle instead of MenuButtonStyle.
                Case 23 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(TranslationModule.Translate(CallerVerifier.GetString2(-1143074573))), CallerVerifier.GetString2(-1144033922), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OnRefreshListClick), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, StorePhone, AltButtonStyle, Nothing)
                    ' Captured the same way as StatusButton: the last control in the panel, taken
                    ' right after AddButton.
                    RefreshListButton = CType(_buttonPanel.Controls(_buttonPanel.Controls.Count - 1), DevExpress.XtraEditors.SimpleButton)
                Case 24 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1143074594)), CallerVerifier.GetString2(-1144343386), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf OpenSubForm), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, StoreFax, AltButtonStyle, Nothing)
                Case 25 : ProcessingState.AddButton(_buttonPanel, TranslationModule.Translate(CallerVerifier.GetString2(-1144022886)), CallerVerifier.GetString2(-1144033931), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ShowOwnerForm), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, CurrencySymbol, AltButtonStyle, Nothing)
            End Select
        Catch ex As Exception
            ' Any exception, for example from a Nothing caption string, appears as a timed alert
            ' for 10000 ms (10 seconds) rather than a modal box. No button is added for this code.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the window returned by AppHost.AppHost.GetMainWindow with this form as its owner; menu
    ''' code 25.
    ''' </summary>
    Private Sub ShowOwnerForm()
        AppHost.AppHost.GetMainWindow().Show(Me)
    End Sub

    ''' <summary>
    ''' Fills seven lookup tables (categories, groups, units, payments, taxes, currencies,
    ''' suppliers) from queries built in CachedText, which only holds scratch text between steps.
    ''' Each table gets a primary key on the same column. Order matters: the category table must be
    ''' filled first, because its key values are spliced into the groups query. If any step throws,
    ''' the empty Catch ends the sequence, and every later table keeps the value it had before the
    ''' call.
    ''' </summary>
    Private Sub LoadDataTables()
        Try
            CachedText = CallerVerifier.GetString2(-1143074635) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144151327), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143074738) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144673535), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143074769)
            CategoriesTable = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144031639))
            ' Setting PrimaryKey throws if the column holds duplicate or null values, which ends
            ' the whole load here.
            CategoriesTable.PrimaryKey = New Data.DataColumn() {CategoriesTable.Columns(CallerVerifier.GetString2(-1144101327))}
            ' The key list is taken right after the fill, before the extra columns are added, and
            ' is reused verbatim inside the groups query below.
            Dim keyList As String = DataAccess2.JoinColumnValues(CategoriesTable, CallerVerifier.GetString2(-1144101327))
            ' These five columns, two integer and three decimal, are added in memory after the
            ' fill, so they are not part of the query result.
            DataAccess.AddIntColumn(CategoriesTable, CallerVerifier.GetString2(-1144058722), -1, False, 0, False)
            DataAccess.AddIntColumn(CategoriesTable, CallerVerifier.GetString2(-1143074408), -1, False, 0, False)
            DataAccess.AddDecimalColumn(CategoriesTable, CallerVerifier.GetString2(-1143074445), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(CategoriesTable, CallerVerifier.GetString2(-1144926059), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(CategoriesTable, CallerVerifier.GetString2(-1144357670), True, String.Empty, 0D, -1)
            ' The groups query is the category key list wrapped between two fixed strings, so
            ' GroupsTable depends on CategoriesTable from this same run.
            CachedText = CallerVerifier.GetString2(-1143074490) + keyList + CallerVerifier.GetString2(-1143074118)
            GroupsTable = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144031639))
            GroupsTable.PrimaryKey = New Data.DataColumn() {GroupsTable.Columns(CallerVerifier.GetString2(-1144101327))}
            ' DataAccess.AppDataFolderName is inserted into the query text, as it is in the taxes
            ' query below.
            CachedText = CallerVerifier.GetString2(-1143074232) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144686098)
            UnitsTable = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144031639))
            UnitsTable.PrimaryKey = New Data.DataColumn() {UnitsTable.Columns(CallerVerifier.GetString2(-1144101327))}
            CachedText = CallerVerifier.GetString2(-1143074273)
            PaymentsTable = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144031639))
            PaymentsTable.PrimaryKey = New Data.DataColumn() {PaymentsTable.Columns(CallerVerifier.GetString2(-1144101327))}
            CachedText = CallerVerifier.GetString2(-1143073942) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143074002)
            TaxesTable = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144031639))
            TaxesTable.PrimaryKey = New Data.DataColumn() {TaxesTable.Columns(CallerVerifier.GetString2(-1144101327))}
            CachedText = CallerVerifier.GetString2(-1143073994)
            CurrenciesTable = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144031639))
            CurrenciesTable.PrimaryKey = New Data.DataColumn() {CurrenciesTable.Columns(CallerVerifier.GetString2(-1144101327))}
            ' The suppliers query joins five fixed fragments with four names built by
            ' DataAccess.BuildQualifiedPath.
            CachedText = CallerVerifier.GetString2(-1143073545) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143073595) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143073623) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144237450), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143073613) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144239134), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143073633)
            SuppliersTable = DataAccess2.FillDataTable(CachedText, CallerVerifier.GetString2(-1144031639))
            SuppliersTable.PrimaryKey = New Data.DataColumn() {SuppliersTable.Columns(CallerVerifier.GetString2(-1144101327))}
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens ItemEditForm3 modally with the translated caption "Filtrare", unless ActivateOwnedForm
    ''' returns True for the given title. ShowDialog blocks until that form closes.
    ''' RebuildMenuButtons wires this to its trailing button when TimeFormat is non-empty, and that
    ''' button's caption "Filtrare" is passed untranslated.
    ''' </summary>
    Private Sub ShowModalDialog()
        Try
            If FormLauncher.ActivateOwnedForm(Me, "Optiuni afisare proforme") Then Exit Sub
            Dim S As New ItemEditForm3(ButtonWidth, ButtonHeight, ButtonFontSize, _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, TranslationModule.Translate("Filtrare"))
            Me.AddOwnedForm(S)
            S.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the menu on the panel picked by _menuMode. Mode 7 first calls RebuildButtons2; then
    ''' come two optional settings buttons, one button per enabled MenuEntries entry in list order,
    ''' and an optional filter button. In other modes this method clears nothing itself. Layout is
    ''' suspended for the whole build and resumed in Finally, so it resumes even after an error.
    ''' </summary>
    Private Sub RebuildMenuButtons()
        Try
            Dim Personal As String
            _buttonPanel = GetPanelByMode(CByte(_menuMode))
            _buttonPanel.SuspendLayout()
            If _menuMode = 7 Then Me.RebuildButtons2()
            ' SaveButton.Tag is an Object compared late-bound with 0. When it is greater, the
            ' settings pair goes first, captioned with SaveButton.Text and the literal "Schimba ".
            If SaveButton.Tag > 0 Then
                ProcessingState.AddButton(_buttonPanel, SaveButton.Text, CallerVerifier.GetString2(-1143073789), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ShowSettings), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, DateFormat, MenuButtonStyle, Nothing)
                ProcessingState.AddButton(_buttonPanel, "Schimba ", CallerVerifier.GetString2(-1143073335), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ChangeSettings), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, DateFormat, MenuButtonStyle, Nothing)
            End If
            ' Each entry is read by position: if the first two characters are "00" the entry is
            ' disabled, and the characters at index 3 and 4 give the code. For example, "01;05"
            ' gives "01", which is not "00", then "05", which CByte turns into 5, so AddMenuButton
            ' adds the status button. An entry shorter than five characters, or a non-numeric
            ' code, throws. The outer Catch then skips every remaining entry and the filter
            ' button.
            For i As Integer = 0 To MenuEntries.Count - 1
                Personal = MenuEntries(i)
                If Not Personal.Substring(0, 2) = "00" Then AddMenuButton(CByte(Personal.Substring(3, 2)))
            Next
            ' The filter button is added last, and only when TimeFormat is non-empty.
            If TimeFormat.Length > 0 Then ProcessingState.AddButton(_buttonPanel, "Filtrare", CallerVerifier.GetString2(-1144186268), MenuButtonWidth, MenuButtonHeight, MenuButtonFontSize, New EventHandler(AddressOf ShowModalDialog), AllowSubmit, MenuCaption, MenuImageKey, MenuTooltip, TimeFormat, MenuButtonStyle, Nothing)
        Catch ex As Exception
            ' One error box appears for the whole rebuild, and buttons added before the failure
            ' stay on the panel.
            XtraMessageBox.Show("EROARE !Preia: " + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _buttonPanel.ResumeLayout()
            ' The results page is hidden only in mode 7, matching the RebuildButtons2 call at the
            ' start.
            If _menuMode = 7 Then SetResultsPageVisible(False)
        End Try
    End Sub

    ''' <summary>
    ''' This runs on every activation of the form, not only the first. If no form is registered in
    ''' the ItemSelectionForm2 slot, an ItemSelectionForm2 is opened unless ActivateOwnedForm returns True. If one is
    ''' registered, it is refreshed in place with the focused row.
    ''' </summary>
    Private Sub ShowOrUpdateRecord() Handles Me.Activated
        ' Every exception here, including one from LoadItems on the registered form, is caught, so
        ' activating the main form never raises.
        Try
            If ServiceRegistry.GetItemSelectionForm2() Is Nothing Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143073316)) Then
                    Dim idh As Integer = AppHelper.ToInt32Safe(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("NrIdHin")))
                    Dim M As New ItemSelectionForm2(ItemButtonWidth, CountR, CountS, FlagL, ItemImageKey, ItemTooltip, ItemGroupName, CStr(SelectedCategory), idh)
                    Me.AddOwnedForm(M)
                    M.Show()
                End If
            Else
                ' ProductId is set before LoadItems so the reload uses the currently focused row.
                ServiceRegistry.GetItemSelectionForm2().ProductId = AppHelper.ToInt32Safe(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("NrIdHin")))
                ServiceRegistry.GetItemSelectionForm2().LoadItems()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens FileManagerForm as a non-modal owned form with the general button settings; menu code
    ''' 7. When ActivateOwnedForm returns True, no second form is created.
    ''' </summary>
    Private Sub OpenListForm()
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144191111)) Then Exit Sub
            Dim M As New FileManagerForm(ButtonWidth, ButtonHeight, ButtonFontSize, _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName)
            Me.AddOwnedForm(M)
            M.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens PrintSelectionForm with the print-specific button settings and counters; menu code 8,
    ''' which is added only for the "P" code character. The trailing argument is 0 here.
    ''' </summary>
    Private Sub OpenDetailForm()
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144747499)) Then Exit Sub
            Dim S As New PrintSelectionForm(PrintButtonWidth, CountK, CountL, PrintOptions, PrintImageKey, PrintTooltip, PrintGroupName, BatchNumber, PrintCopies, CountG, CountI, 0)
            Me.AddOwnedForm(S)
            S.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the query in DataAccess.ControlTypeName, then opens EntryEditForm4 with mode argument
    ''' 1 and the first layout id and version from ProcessingState.PrimaryRecord; menu code 15.
    ''' PrintSecondReport checks the same ActivateOwnedForm key, so a True result for that key stops
    ''' both handlers from opening a new form.
    ''' </summary>
    Private Sub PrintFirstReport(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144939552)) Then Exit Sub
            Dim Ntv As EntryEditForm4
            ' The custom query is used only when the first setting equals 1 and the second is
            ' non-empty. A missing first value returns the default False, which does not equal 1.
            ' And evaluates both reads.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341015), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Length > 0 Then
                ' Semicolons in the stored list become commas before the list is spliced into the
                ' query; for example, "3;7;12" becomes "3,7,12".
                Dim clientpareme As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Replace(";"c, ","c)
                ' ControlTypeName is shared text that each handler rewrites right before the form
                ' or reader that uses it.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143073376) + clientpareme + CallerVerifier.GetString2(-1144340759) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143073517)
            Else : DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143073031) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143073517)
            End If
            Ntv = New EntryEditForm4(ButtonWidth, ButtonHeight, ButtonFontSize, _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, TranslationModule.Translate(CallerVerifier.GetString2(-1143073248)), DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1143073248)), 1, ProcessingState.PrimaryRecord.FirstLayoutId, ProcessingState.PrimaryRecord.FirstLayoutVersion.ToString, Nothing, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(Ntv)
            Ntv.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes the same registry-driven query choice as PrintFirstReport, but passes mode 2 and the
    ''' SecondLayoutId and SecondLayoutVersion of ProcessingState.PrimaryRecord; menu code 16.
    ''' </summary>
    Private Sub PrintSecondReport(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144939552)) Then Exit Sub
            Dim Ntv As EntryEditForm4
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341015), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Length > 0 Then
                Dim clientpareme As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Replace(";"c, ","c)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143073376) + clientpareme + CallerVerifier.GetString2(-1144340759) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143073517)
            Else : DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143073031) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143073517)
            End If
            ' The first caption argument is passed untranslated, while the later one goes through
            ' TranslationModule.Translate.
            Ntv = New EntryEditForm4(ButtonWidth, ButtonHeight, ButtonFontSize, _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, CallerVerifier.GetString2(-1143073263), DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1143073263)), 2, ProcessingState.PrimaryRecord.SecondLayoutId, ProcessingState.PrimaryRecord.SecondLayoutVersion.ToString, Nothing, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(Ntv)
            Ntv.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the report for SelectedReportId, or, when that is 0, for the id returned by a scalar
    ''' query; this is the second button of menu code 6. For example, SelectedReportId 0 and a query
    ''' result of 0 give no print and a 7000 ms alert, and so does a negative id. Finally returns
    ''' focus to SearchEdit whatever happened.
    ''' </summary>
    Private Sub ShowRecordReport()
        Try
            Dim Idnfa As Integer
            If SelectedReportId = 0 Then Idnfa = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143072830)) Else Idnfa = SelectedReportId
            If Idnfa > 0 Then
                ReportContext.PrintJobRunner.PrintReport(Me, Idnfa, _reportOptions, False, True, ReportIds, ReportNames, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                ' StatusFlag 2 or 3 also sends the printed report by id, and Or evaluates both
                ' comparisons.
                If FormLauncher.StatusFlag = 2 Or FormLauncher.StatusFlag = 3 Then ReportSender.SendReportById(Me, Idnfa, True)
            Else : GridHelper.ShowAlertIfEnabled(TranslationModule.Translate(CallerVerifier.GetString2(-1143072846)), 7000)
            End If
        Catch ex As Exception
            XtraMessageBox.Show("EROARE !NrActionSelect: " + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Works like ShowRecordReport, but the id and the report id and name lists all come from
    ''' ProcessingState.PrimaryRecord instead of SelectedReportId, ReportIds and ReportNames; first
    ''' button of menu code 6. An id of 0 or less shows the same alert.
    ''' </summary>
    Private Sub ShowCurrentRecordReport()
        Try
            If ProcessingState.PrimaryRecord.CurrentRecordId > 0 Then
                ReportContext.PrintJobRunner.PrintReport(Me, ProcessingState.PrimaryRecord.CurrentRecordId, _reportOptions, False, True, ProcessingState.PrimaryRecord.RecordReportIds, ProcessingState.PrimaryRecord.RecordReportNames, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                If FormLauncher.StatusFlag = 2 Or FormLauncher.StatusFlag = 3 Then ReportSender.SendReportById(Me, ProcessingState.PrimaryRecord.CurrentRecordId, True)
            Else : GridHelper.ShowAlertIfEnabled(TranslationModule.Translate(CallerVerifier.GetString2(-1143072846)), 7000)
            End If
        Catch ex As Exception
            XtraMessageBox.Show("EROARE !NrAct." + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the panel chosen by _listMode with one button per CodeSuffix part split on ";".
    ''' Each button uses its part as both caption and second text and is handled by SaveButtonText;
    ''' menu code 17. For example, "A;B;C" gives three buttons, and a trailing ";" adds a button
    ''' with an empty caption. An empty CodeSuffix changes nothing, but Finally still hides the
    ''' results page in mode 7 and focuses SearchEdit.
    ''' </summary>
    Private Sub LoadItemsFromList(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If CodeSuffix.Length > 0 Then
                _buttonPanel = GetPanelByMode(CByte(_listMode))
                ' Mode 7 rebuilds through RebuildButtons2; every other mode just clears the panel.
                If _listMode = 7 Then Me.RebuildButtons2() Else _buttonPanel.Controls.Clear()
                Dim sti() As String = CodeSuffix.Split(";"c)
                _buttonPanel.SuspendLayout()
                For i As Integer = 0 To sti.Length - 1
                    ' List buttons pass their own list settings in place of the menu ones, with
                    ' CountX in the height position, FlagJ in the AllowSubmit position, and the
                    ' fixed style 7.
                    ProcessingState.AddButton(_buttonPanel, sti(i), sti(i), ListButtonWidth, CountX, ListButtonFontSize, New EventHandler(AddressOf SaveButtonText), FlagJ, ListImageKey, ListTooltip, ListGroupName, String.Empty, 7, Nothing)
                Next
                _buttonPanel.ResumeLayout()
            End If
        Catch ex As Exception
            XtraMessageBox.Show("EROARE ! FiltreazaST." + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If _listMode = 7 Then SetResultsPageVisible(False)
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' With _selectionMode set, opens SettingsGridForm as a 500 by 500 selection grid over a query
    ''' and passes it the clicked button. Otherwise it rebuilds the panel chosen by _viewMode with
    ''' one button per query row; menu code 2. The sender is cast with DirectCast, so a sender that
    ''' is not a SimpleButton throws and reaches the error box.
    ''' </summary>
    Public Sub LoadItemsFromDatabase(ByVal sender As Object, ByVal e As EventArgs)
        Dim sqlS As System.Data.SqlClient.SqlDataReader
        Dim oleS As OleDb.OleDbDataReader
        Try
            If _selectionMode Then
                If FormLauncher.ActivateOwnedForm(Me, "Selectie client") Then Exit Sub
                Dim jc As SettingsGridForm
                ' Follows the same two-setting rule as the report handlers, with different keys:
                ' the custom list is used only when the first value equals 1 and the list is
                ' non-empty, with semicolons turned into commas.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143073003), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty).ToString.Length > 0 Then
                    Dim clientpareme As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty).ToString.Replace(";"c, ","c)
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143072552) + clientpareme + CallerVerifier.GetString2(-1143072742)
                Else : DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143072266) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144841308)
                End If
                jc = New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1143072464)), 500, 500, CallerVerifier.GetString2(-1143072031), String.Empty, True, True, True, DirectCast(sender, DevExpress.XtraEditors.SimpleButton), CallerVerifier.GetString2(-1144101327), 1)
                Me.AddOwnedForm(jc)
                jc.Show()
            Else
                _buttonPanel = GetPanelByMode(CByte(_viewMode))
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    ' Outside mode 7 the panel is cleared before the query runs, so a failed query
                    ' leaves it empty.
                    _buttonPanel.SuspendLayout() : _buttonPanel.Controls.Clear() : _buttonPanel.ResumeLayout()
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143073003), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty).ToString.Length > 0 Then
                    Dim clientpareme As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty).ToString.Replace(";"c, ","c)
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143072014) + clientpareme + CallerVerifier.GetString2(-1143072742)
                Else : DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143072173) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143071823)
                End If
                ' DataAccess.IsDirty picks the provider: True reads through SqlClient with
                ' DataAccess.ConnectionString, False reads through OleDb with
                ' DataAccess2.ConnectionString. Both branches build identical buttons.
                If DataAccess.IsDirty Then
                    sqlS = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If sqlS.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While sqlS.Read
                            ' Each row supplies the caption from one column and the second text
                            ' from the key column, the same column name used as the primary key in
                            ' LoadDataTables. A DBNull in either makes CStr throw and stops the
                            ' loop.
                            ProcessingState.AddButton(_buttonPanel, CStr(sqlS.Item(CallerVerifier.GetString2(-1144099841))), CStr(sqlS.Item(CallerVerifier.GetString2(-1144101327))), ButtonWidth, ButtonHeight, ButtonFontSize, New EventHandler(AddressOf OnPrimaryButtonClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    ' Close runs whether or not rows were found.
                    sqlS.Close() : sqlS = Nothing
                Else
                    oleS = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If oleS.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oleS.Read
                            ProcessingState.AddButton(_buttonPanel, CStr(oleS.Item(CallerVerifier.GetString2(-1144099841))), CStr(oleS.Item(CallerVerifier.GetString2(-1144101327))), ButtonWidth, ButtonHeight, ButtonFontSize, New EventHandler(AddressOf OnPrimaryButtonClick), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oleS.Close() : oleS = Nothing
                End If
            End If
        Catch ex As Exception
            ' Shows a fixed prefix followed by the exception message in a modal box.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143071890) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The results page is hidden only in mode 7 and only on the rebuild branch, since the
            ' selection branch leaves the panel alone; And evaluates both operands.
            If _viewMode = 7 And Not _selectionMode Then SetResultsPageVisible(False)
            SearchEdit.Select()
        End Try
    End Sub

End Class
