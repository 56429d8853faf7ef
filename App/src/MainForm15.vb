' Builds a grid of item rows, fills each picked item's details and amounts from database lookups,
' and saves the rows as two header-and-line documents in one transaction. Load binds six lookup
' editors and restores saved values for five of them, then prepares the columns, the data and the
' in-grid editors. Cell edits go through MainView_CellValueChanged, which writes dependent cells
' and relies on the shared _programmaticChange flag to ignore the events its own writes raise.
' SaveButton_Click validates the input, writes through SqlClient when DataAccess.IsDirty is set
' and through OleDb otherwise, and keeps both new ids for the print buttons.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' The form's working state lives in fields: the query pieces, the category chosen through
''' RightLookup, the stock-check mode chosen through SecondaryLookup, and the two document ids that
''' a successful save leaves for the print buttons.
''' </summary>
Public Class MainForm15
    ''' <summary>
    ''' QRY_ALAP, QRY_SZURO and QRY_RENDEZO are rebuilt on every LoadGridData call and joined by
    ''' DataAccess.JoinNonEmpty into QRY_TELJES, the text handed to FillDataTable. None of them is
    ''' read anywhere else.
    ''' </summary>
    Dim QRY_ALAP As String
    Dim QRY_TELJES As String
    Dim QRY_SZURO As String
    Dim QRY_RENDEZO As String
    ''' <summary>
    ''' Starts as an empty ColumnLists and is replaced by DataAccess2.GetTableSchema in
    ''' InitializeColumns. A Nothing Fields list there makes the form show an error and close.
    ''' SetColumnLayoutValue and ApplyColumnLayout both work on this same instance.
    ''' </summary>
    Dim L_TABLAADATOK As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Table-name string handed to GetTableSchema. It is fixed when the form is constructed.
    ''' </summary>
    Dim L_TABLANEVLISTA As String = CallerVerifier.GetString2(-1143949782)
    ''' <summary>
    ''' Passed together with L_TABLAADATOK to GridHelper.ApplyColumnLayout after the data is loaded.
    ''' </summary>
    Dim L_TABLAELEMEK As List(Of String) = New List(Of String)
    ''' <summary>
    ''' One-shot suppression flag shared by every writer of grid cells. Code sets it just before a
    ''' SetRowCellValue whose CellValueChanged event should be ignored, and the handler clears it
    ''' and returns. Each set must be matched by exactly one raised event. Otherwise the flag stays
    ''' on and the user's next real edit is swallowed.
    ''' </summary>
    Dim _programmaticChange As Boolean = False
    ''' <summary>
    ''' Byte read from the database whenever SecondaryLookup changes. ValidateInput treats 3 as
    ''' ask-before-saving and 2 as refuse-to-save when rows lack stock. Any other value skips the
    ''' stock check.
    ''' </summary>
    Dim _stockCheckMode As Byte
    ''' <summary>
    ''' Partner id taken from SearchLookup.EditValue just before the save confirmation and written
    ''' into both header records.
    ''' </summary>
    Dim _partnerId As Integer
    ''' <summary>
    ''' Set by ValidateInput from a query on the chosen partner. A value of 0 stops the save, and
    ''' any other value goes into both headers beside _partnerId.
    ''' </summary>
    Dim _partnerRef As Integer
    ''' <summary>
    ''' Ids of the two headers, read back after each header insert in SaveButton_Click. The print
    ''' buttons open them, and a value of 0 or less aborts the save before any lines are written.
    ''' </summary>
    Dim _firstDocId As Integer
    Dim _secondDocId As Integer
    ''' <summary>
    ''' Scratch values for the percentage branches of MainView_CellValueChanged. _grossPrice holds
    ''' the marked-up price in two branches. In the branch for the marked-up column it holds the
    ''' value divided back out of it.
    ''' </summary>
    Dim _vatRate As Decimal
    Dim _grossPrice As Decimal
    ''' <summary>
    ''' In-grid editors created once with the form. SetupRepositoryEditors binds them, attaching
    ''' YY_EA to one integer column and SS_EA1 to the column read throughout as l_azonosito.
    ''' </summary>
    Dim YY_EA As New RepositoryItemLookUpEdit
    Dim SS_EA1 As New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Find-panel text of the SS_EA1 popup, captured when the popup closes. The item branch of
    ''' MainView_CellValueChanged embeds it, quote-escaped, in the query it runs after an item is
    ''' picked.
    ''' </summary>
    Dim OK_Filter As String
    ''' <summary>
    ''' Set together by RightLookup_EditValueChanged: kind 1, 2 or 3 maps to a fixed label, and
    ''' anything else to an empty label. The label selects the price source in price queries and in
    ''' AddItemRow, and the kind selects the price column caption.
    ''' </summary>
    Public _categoryKind As Byte = 0
    Public _categoryLabel As String = String.Empty
    ''' <summary>
    ''' Numeric editors created in FormatGridColumns from precision values on FormLauncher. Each is
    ''' registered with MainGrid before it is assigned to columns.
    ''' </summary>
    Dim _unitPrecisionEdit As RepositoryItemTextEdit
    Dim _amountEdit As RepositoryItemTextEdit
    Dim _quantityPrecisionEdit As RepositoryItemTextEdit
    Dim _twoDecimalEdit As RepositoryItemTextEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Attached in InitializeColumns. Reading FindFilterText at close time keeps the last search
    ''' text in OK_Filter, so it is still available when MainView_CellValueChanged builds its query.
    ''' </summary>
    Private Sub SS_EA1_CloseUp(sender As Object, e As CloseUpEventArgs)
        OK_Filter = CType(sender, SearchLookUpEdit).Properties.View.FindFilterText
    End Sub

    ''' <summary>
    ''' Stores the window position and size, which RestoreFormBounds reads back on the next Load.
    ''' </summary>
    Private Sub MainForm15_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' All setup runs in one Try. Any exception shows a ten-second alert and skips the remaining
    ''' steps, while the Finally still translates the form's captions.
    ''' </summary>
    Private Sub MainForm15_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 152 must be allowed. Otherwise the splash screen is closed, a message built
            ' with the number 152 and AppHelper.AppInfo is shown, and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(152, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 152 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1000, 680)
            ' When SentinelValue is 784512 and the first of FormLauncher.CodeChars equals the
            ' compared string, a warning is shown and the form closes. InputEdit_KeyDown repeats
            ' this same test to block adding rows.
            If MainMenuHelper.SentinelValue = 784512 Then
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                End If
            End If

            ' Each lookup's Tag stores its source text, built from a prefix, a FormatLabelText
            ' result and a suffix. That Tag is then handed to the binding helper along with the
            ' column arguments.
            PrimaryLookup.Tag = CallerVerifier.GetString2(-1142415603) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143949733), String.Empty, False) & CallerVerifier.GetString2(-1142366044)
            GridHelper.BindLookUpFromFile(PrimaryLookup, PrimaryLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143368362), String.Empty, False, 12)
            ' RightLookup and SecondaryLookup receive identical sources, as do RightTotalLookup
            ' and LeftLookup. Each pair therefore offers the same choices and differs only in its
            ' starting value and in the document it feeds on save.
            RightLookup.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(RightLookup, RightLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            SecondaryLookup.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(SecondaryLookup, SecondaryLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            ' The warning tests the setting that SecondaryLookup reads. Both parses share one Try,
            ' so a missing or non-numeric setting for RightLookup also skips SecondaryLookup's
            ' assignment, and both stay empty. Each successful assignment raises its
            ' EditValueChanged handler, which sets the category or the stock-check mode.
            Try
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488826), DBNull.Value) Is DBNull.Value Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142923202)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                RightLookup.EditValue = Int32.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488364), DBNull.Value))
                SecondaryLookup.EditValue = Int32.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488826), DBNull.Value))
            Catch : End Try
            ' SearchLookup is bound from the database and gets its saved value as-is, without
            ' parsing. Any failure simply leaves it empty.
            SearchLookup.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(SearchLookup, SearchLookup.Properties.View, SearchLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            Try : SearchLookup.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488654), DBNull.Value) : Catch : End Try
            RightTotalLookup.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(RightTotalLookup, RightTotalLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            ' Both total lookups restore from the same setting, and only when it is non-empty, so
            ' they start equal. A non-numeric value throws outside the inner Try blocks and skips
            ' all the column setup that follows.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then RightTotalLookup.EditValue = Int32.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value))
            LeftLookup.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(LeftLookup, LeftLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then LeftLookup.EditValue = Int32.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value))
            ' SetupRepositoryEditors and FormatGridColumns index MainView.Columns by name, so they
            ' run after the schema, data and layout steps. An exception in either one is handled
            ' inside it and does not stop the others.
            InitializeColumns()
            LoadGridData()
            GridHelper.ApplyColumnLayout(MainView, L_TABLAADATOK, L_TABLAELEMEK)
            SetupRepositoryEditors()
            FormatGridColumns(MainView)
        Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A valid PrimaryLookup selection reloads the grid filtered by that selection. An invalid one
    ''' empties the grid instead of calling LoadGridData, so LoadGridData's unfiltered branch is
    ''' reached only from Load.
    ''' </summary>
    Private Sub PrimaryLookup_EditValueChanged(sender As Object, e As EventArgs) Handles PrimaryLookup.EditValueChanged
        Try
            If GridHelper.ValidateLookUpEdit(PrimaryLookup, String.Empty, False, False) Then ReloadGrid() Else MainGrid.DataSource = Nothing
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Discards any exception from LoadGridData.
    ''' </summary>
    Private Sub ReloadGrid()
        Try : LoadGridData() : Catch : End Try
    End Sub

    ''' <summary>
    ''' Loads the table schema, records eleven string pairs in it through SetColumnLayoutValue, and
    ''' makes the view editable with row deletion and a new-item row. Any failure silently skips the
    ''' remaining steps, but the Finally still refreshes the price captions.
    ''' </summary>
    Private Sub InitializeColumns()
        Try
            L_TABLAADATOK = DataAccess2.GetTableSchema(L_TABLANEVLISTA)
            ' Because the handler is attached here, a second call of this method would attach it
            ' twice.
            AddHandler SS_EA1.CloseUp, AddressOf SS_EA1_CloseUp
            If L_TABLAADATOK.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144853677), CallerVerifier.GetString2(-1144212439), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144295311), CallerVerifier.GetString2(-1144232838), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144863899), CallerVerifier.GetString2(-1144863881), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), L_TABLAADATOK)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), L_TABLAADATOK)

            ' The bottom new-item row is where MainView_InitNewRow writes its defaults.
            MainView.OptionsView.ColumnAutoWidth = True
            MainView.OptionsBehavior.Editable = True
            MainView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.True
            MainView.OptionsBehavior.AllowAddRows = DefaultBoolean.True
            MainView.OptionsView.NewItemRowPosition = NewItemRowPosition.Bottom
        Catch
        Finally
            UpdatePriceCaptions()
        End Try
    End Sub

    ''' <summary>
    ''' The first price column's caption comes from GetPriceCaption, and the second reuses that
    ''' caption plus a fixed suffix, so both follow _categoryKind. Called after the schema load and
    ''' after every RightLookup change. A missing column is ignored.
    ''' </summary>
    Private Sub UpdatePriceCaptions()
        Try
            MainView.Columns(CallerVerifier.GetString2(-1144295311)).Caption = GetPriceCaption()
            MainView.Columns(CallerVerifier.GetString2(-1144863899)).Caption = MainView.Columns(CallerVerifier.GetString2(-1144295311)).Caption & CallerVerifier.GetString2(-1143014734)
        Catch : End Try
    End Sub

    Private Sub LoadGridData()
        Try
            ' The base query depends on DataAccess.IsDirty, the same flag SaveButton_Click uses to
            ' choose SqlClient over OleDb.
            If DataAccess.IsDirty Then QRY_ALAP = CallerVerifier.GetString2(-1142922947) Else QRY_ALAP = CallerVerifier.GetString2(-1142922351)
            ' A valid PrimaryLookup value is concatenated between two fixed strings to form the
            ' filter. Otherwise a fixed alternative filter is used.
            If GridHelper.ValidateLookUpEdit(PrimaryLookup, String.Empty, False, False) Then QRY_SZURO = CallerVerifier.GetString2(-1144863558) & PrimaryLookup.EditValue & CallerVerifier.GetString2(-1144100262) Else QRY_SZURO = CallerVerifier.GetString2(-1142364963)
            QRY_RENDEZO = CallerVerifier.GetString2(-1144101327)
            QRY_TELJES = DataAccess.JoinNonEmpty(QRY_ALAP, QRY_SZURO, QRY_RENDEZO)
            ' The FillDataTable result replaces the data source. If anything here throws, the
            ' exception is swallowed and the later steps are skipped.
            MainGrid.DataSource = DataAccess2.FillDataTable(QRY_TELJES, CallerVerifier.GetString2(-1144099859))
            ' RefreshStockColumn reads the new rows, so it runs right after the data source is
            ' replaced.
            RefreshStockColumn()
            ' Footer summaries go on the three columns that RecalculateRow fills, with 2 passed as
            ' the last argument.
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144010416), String.Empty, 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144110079), String.Empty, 2)
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1144113078), String.Empty, 2)
        Catch
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Raising the flag before every write keeps these defaults from running any branch of
    ''' MainView_CellValueChanged. FormatGridColumns hides six of the seven columns. The seventh is
    ''' the trailing text column, which is set to String.Empty here and later copied into each saved
    ''' line.
    ''' </summary>
    Private Sub MainView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainView.InitNewRow
        Try
            _programmaticChange = True
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144123361)), 0)
            _programmaticChange = True
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144122903)), 0.0)
            _programmaticChange = True
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144746504)), False)
            _programmaticChange = True
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144506837)), DBNull.Value)
            _programmaticChange = True
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144745529)), CallerVerifier.GetString2(-1143014879))
            _programmaticChange = True
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144123118)), String.Empty)
            _programmaticChange = True
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144746541)), 0.0)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' YY_EA is bound from a file source, with 14 as its last argument, and edits the integer
    ''' column that the item lookup fills. SS_EA1 is bound from a query and edits the l_azonosito
    ''' column, so choosing an item there produces a cell change in that row.
    ''' </summary>
    Private Sub SetupRepositoryEditors()
        Try
            YY_EA.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            GridHelper.BindRepositoryLookUpFromFile(YY_EA, YY_EA.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            MainGrid.RepositoryItems.Add(YY_EA)
            MainView.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = YY_EA
            SS_EA1.Tag = CallerVerifier.GetString2(-1144889031) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(SS_EA1, SS_EA1.View, SS_EA1.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
            MainGrid.RepositoryItems.Add(SS_EA1)
            MainView.Columns(CallerVerifier.GetString2(-1144853677)).ColumnEdit = SS_EA1
            ' The auto-filter row and the permanent find panel belong to the popup view. The find
            ' panel's text is what SS_EA1_CloseUp stores in OK_Filter.
            SS_EA1.View.OptionsView.ShowAutoFilterRow = True
            SS_EA1.View.OptionsFind.AlwaysVisible = True
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Creates four numeric editors from FormLauncher's precision values. The amount editor uses
    ''' FormLauncher.ColorSchemeIndex, the same value the save statements use. It then hides
    ''' auxiliary columns, sets widths, assigns editors and matching display decimals, and finally
    ''' locks two columns. An error shows a ten-second alert and skips the steps after it.
    ''' </summary>
    Private Sub FormatGridColumns(view As GridView)
        Try
            _unitPrecisionEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
            MainGrid.RepositoryItems.Add(_unitPrecisionEdit)
            _quantityPrecisionEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
            MainGrid.RepositoryItems.Add(_quantityPrecisionEdit)
            _amountEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            MainGrid.RepositoryItems.Add(_amountEdit)
            _twoDecimalEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            MainGrid.RepositoryItems.Add(_twoDecimalEdit)
            MainView.Columns(CallerVerifier.GetString2(-1144123361)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144122903)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144506837)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144745529)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144747068)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144746541)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144746504)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144853677)).Width = 80
            MainView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 230
            MainView.Columns(CallerVerifier.GetString2(-1144212466)).Width = 60
            MainView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 55
            MainView.Columns(CallerVerifier.GetString2(-1144295311)).Width = 60
            MainView.Columns(CallerVerifier.GetString2(-1144863899)).Width = 70
            MainView.Columns(CallerVerifier.GetString2(-1144010416)).Width = 70
            MainView.Columns(CallerVerifier.GetString2(-1144125052)).Width = 40
            MainView.Columns(CallerVerifier.GetString2(-1144110079)).Width = 70
            MainView.Columns(CallerVerifier.GetString2(-1144113078)).Width = 80
            MainView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 80
            MainView.Columns(CallerVerifier.GetString2(-1142365046)).Width = 80
            MainView.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = _unitPrecisionEdit
            MainView.Columns(CallerVerifier.GetString2(-1144295311)).ColumnEdit = _quantityPrecisionEdit
            MainView.Columns(CallerVerifier.GetString2(-1144863899)).ColumnEdit = _quantityPrecisionEdit
            MainView.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = _amountEdit
            MainView.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = _amountEdit
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144126548), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144295311), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144863899), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144010416), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144122903), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144110079), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144113078), FormLauncher.ColorSchemeIndex)
            ' Column -1144110079 receives l_afa from RecalculateRow, and the percentage column
            ' -1144125052 is filled by the item lookup, so neither is typed directly.
            MainView.Columns(CallerVerifier.GetString2(-1144110079)).OptionsColumn.AllowEdit = False
            MainView.Columns(CallerVerifier.GetString2(-1144125052)).OptionsColumn.AllowEdit = False
            MainView.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a stock figure from ExportHelper.ReadDecimalForId into every data row, keyed by that
    ''' row's l_azonosito. BeginUpdate and EndUpdate bracket the loop so the grid repaints once. The
    ''' Finally ends the update and closes the wait form even when a row fails. A null id makes CInt
    ''' throw and stops the loop, leaving later rows unchanged. These writes set no flag, so they
    ''' reach MainView_CellValueChanged like user edits.
    ''' </summary>
    Private Sub RefreshStockColumn()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim I_ As Integer
            Dim l_keszletOszlop As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1142365046))
            Dim l_azonositoOszlop As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144853677))
            MainGrid.BeginUpdate()
            Dim l_azonosito As Integer
            For I_ = 0 To MainView.DataRowCount - 1 Step 1
                l_azonosito = CInt(MainView.GetRowCellValue(I_, l_azonositoOszlop))
                MainView.SetRowCellValue(I_, l_keszletOszlop, ExportHelper.ReadDecimalForId(l_azonosito))
            Next I_
        Catch
        Finally
            MainGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reprices every row from the current _categoryLabel. With a label, each price comes from a
    ''' query built from the label and the row's l_azonosito. With an empty label (kind 0 or
    ''' unlisted), every row gets 0. The writes set no flag, so each one reaches
    ''' MainView_CellValueChanged. On failure an alert with a fixed prefix is shown, and rows
    ''' already written keep their new price.
    ''' </summary>
    Private Sub RefreshPrices()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim l_arOszlop As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144295311))
            Dim l_azonositoOszlop As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144853677))
            MainGrid.BeginUpdate()
            For I_ As Integer = 0 To MainView.DataRowCount - 1 Step 1
                Dim l_azonosito As Integer = CInt(MainView.GetRowCellValue(I_, l_azonositoOszlop))
                Dim l_ar As Decimal = 0
                If _categoryLabel.Length > 0 Then l_ar = CDec(DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144044582) & IIf(_categoryLabel.Length > 0, _categoryLabel, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142922213) & l_azonosito.ToString & CallerVerifier.GetString2(-1144100262)))
                MainView.SetRowCellValue(I_, l_arOszlop, l_ar)
            Next I_
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143883562) & ex.Message.ToString, 10000)
        Finally
            MainGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Derives three amounts after each input passes through AppHelper.ParseRoundedDecimal with 8.
    ''' l_netto is column -1144126548 times column -1144295311, l_afa is l_netto times column
    ''' -1144125052 divided by 100, and l_brutto is their sum. Example: 3 × 12.50 = 37.50, and at 27
    ''' the added part is 10.125, giving 47.625. Each write is flagged so it does not recurse, and
    ''' the row's stock cell is refreshed too. Failures are swallowed and can leave the row partly
    ''' updated.
    ''' </summary>
    Private Sub RecalculateRow(rowHandle As Integer)
        Try
            Dim l_netto As Decimal = 0
            Dim l_afa As Decimal = 0
            Dim l_brutto As Decimal = 0
            Dim l_azonosito As Integer = CInt(MainView.GetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1144853677))))
            l_netto = AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1144126548))), 8) * AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1144295311))), 8)
            l_afa = l_netto * (AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100)
            l_brutto = l_netto + l_afa
            _programmaticChange = True
            MainView.SetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1144010416)), l_netto)
            _programmaticChange = True
            MainView.SetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1144110079)), l_afa)
            _programmaticChange = True
            MainView.SetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1144113078)), l_brutto)
            _programmaticChange = True
            MainView.SetRowCellValue(rowHandle, MainView.Columns(CallerVerifier.GetString2(-1142365046)), ExportHelper.ReadDecimalForId(l_azonosito))
        Catch
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on e.Column.Name, not FieldName, so the compared strings must match the columns'
    ''' Name values. A pending _programmaticChange consumes this event, and nothing else runs.
    ''' </summary>
    Private Sub MainView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainView.CellValueChanged
        Try
            If _programmaticChange Then
                _programmaticChange = False
                Exit Sub
            End If
            ' Item branch. With an id above 0, a query built from the id and the escaped OK_Filter
            ' returns l_szulo. If l_szulo is 0, the text and integer columns come from the item's
            ' own record and column -1144126548 becomes 1. Otherwise those columns, including
            ' -1144126548, come from the l_szulo record. The percentage then comes from a
            ' MainMenuHelper.EditionName query and the price from the _categoryLabel query.
            If e.Column.Name = CallerVerifier.GetString2(-1144853009) Then
                Dim l_azonosito As Integer = 0
                If Not MainView.GetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144853677))) Is DBNull.Value Then l_azonosito = CInt(MainView.GetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144853677))))
                If l_azonosito > 0 Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142921744) & l_azonosito.ToString & CallerVerifier.GetString2(-1144225602) & AppHelper.EscapeQuotes(OK_Filter) & CallerVerifier.GetString2(-1144101318)
                    Dim l_szulo As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If l_szulo = 0 Then
                        _programmaticChange = True
                        MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142921820) & l_azonosito.ToString & CallerVerifier.GetString2(-1144100262)))
                        _programmaticChange = True
                        MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142921878) & l_azonosito.ToString & CallerVerifier.GetString2(-1144100262)))
                        ' This write is not flagged, so it re-enters the handler and runs whatever
                        ' branch matches its column. The same holds for the other unflagged writes
                        ' in this branch.
                        MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144126548)), 1)
                    Else
                        _programmaticChange = True
                        MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225741) & l_szulo.ToString & CallerVerifier.GetString2(-1144100262)))
                        _programmaticChange = True
                        MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225307) & l_szulo.ToString & CallerVerifier.GetString2(-1144100262)))
                        MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225375) & l_szulo.ToString & CallerVerifier.GetString2(-1144100262)))
                    End If
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144125052)), DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & l_azonosito.ToString & CallerVerifier.GetString2(-1144100262)))
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144295311)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144044582) & IIf(_categoryLabel.Length > 0, _categoryLabel, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142922213) & l_azonosito.ToString & CallerVerifier.GetString2(-1144100262)))
                Else
                    ' A null or zero id clears the text and integer columns and zeroes the
                    ' percentage and both price columns.
                    _programmaticChange = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144123753)), DBNull.Value)
                    _programmaticChange = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144212466)), DBNull.Value)
                    _programmaticChange = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144125052)), 0)
                    _programmaticChange = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144295311)), 0)
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144863899)), 0)
                End If
                ' Moves focus to column -1144126548 and commits the row, which runs
                ' MainView_ValidateRow.
                MainView.FocusedColumn = MainView.Columns(CallerVerifier.GetString2(-1144126548))
                MainView.UpdateCurrentRow()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225093) Then
                RecalculateRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then
                _vatRate = AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _grossPrice = AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144295311))), 8) + AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144295311))), 8) * (_vatRate / 100)
                _programmaticChange = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144863899)), _grossPrice)
                RecalculateRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144863603) Then
                _vatRate = AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _grossPrice = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (_vatRate / 100)
                _programmaticChange = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144863899)), _grossPrice)
                RecalculateRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144863585) Then
                _vatRate = AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _grossPrice = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + _vatRate / 100)
                _programmaticChange = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns(CallerVerifier.GetString2(-1144295311)), _grossPrice)
                RecalculateRow(e.RowHandle)
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Opens FormLauncher.OpenRepositoryLookUpGrid for the focused row's l_azonosito and skips rows
    ''' whose id cell is DBNull. sender and e are not used, which is why CaptionMenuItem can call it
    ''' with Nothing.
    ''' </summary>
    Private Sub MainView_DoubleClick(sender As Object, e As EventArgs) Handles MainView.DoubleClick
        If Not MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144853677))) Is DBNull.Value Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns(CallerVerifier.GetString2(-1144853677)))), MainGrid, String.Empty, Nothing, False, Nothing, MainView, Nothing, Nothing)
    End Sub

    Private Sub CaptionMenuItem_Click(sender As Object, e As EventArgs) Handles CaptionMenuItem.Click
        MainView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Queries a byte for the chosen value and maps 1, 2 and 3 to fixed labels, and anything else
    ''' to an empty label. Rows already in the grid keep their prices until RefreshPrices runs
    ''' through PrintMenuItem. If the query throws, the previous kind and label stay, and the
    ''' Finally still updates the captions.
    ''' </summary>
    Private Sub RightLookup_EditValueChanged(sender As Object, e As EventArgs) Handles RightLookup.EditValueChanged
        Try
            _categoryKind = DataAccess2.ExecuteScalarByte(CallerVerifier.GetString2(-1142921902) & RightLookup.EditValue)
            If _categoryKind = 1 Then
                _categoryLabel = CallerVerifier.GetString2(-1144232732)
            ElseIf _categoryKind = 2 Then
                _categoryLabel = CallerVerifier.GetString2(-1144232197)
            ElseIf _categoryKind = 3 Then
                _categoryLabel = CallerVerifier.GetString2(-1144232832)
            Else
                _categoryLabel = String.Empty
            End If
        Catch
        Finally
            UpdatePriceCaptions()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the price column caption for _categoryKind, with one shared fallback for 0 or any
    ''' unlisted kind. The kind 3 string is the same one InitializeColumns pairs with that column.
    ''' </summary>
    Private Function GetPriceCaption() As String
        Try
            If _categoryKind = 1 Then Return CallerVerifier.GetString2(-1144823392)
            If _categoryKind = 2 Then Return CallerVerifier.GetString2(-1144823792)
            If _categoryKind = 3 Then Return CallerVerifier.GetString2(-1144232838)
            Return CallerVerifier.GetString2(-1144783095)
        Catch
            Return CallerVerifier.GetString2(-1144783095)
        End Try
    End Function

    ''' <summary>
    ''' Opens FormLauncher.OpenGridEditor for the selected PrimaryLookup id, but only when the
    ''' selection is valid.
    ''' </summary>
    Private Sub PrimaryLookup_DoubleClick(sender As Object, e As EventArgs) Handles PrimaryLookup.DoubleClick
        If GridHelper.ValidateLookUpEdit(PrimaryLookup, String.Empty, False, False) Then FormLauncher.OpenGridEditor(Me, CInt(PrimaryLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Stores the stock-check mode for the chosen value. An empty EditValue makes ToString throw,
    ''' which leaves the previous mode in place.
    ''' </summary>
    Private Sub SecondaryLookup_EditValueChanged(sender As Object, e As EventArgs) Handles SecondaryLookup.EditValueChanged
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142364738) & SecondaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            _stockCheckMode = DataAccess2.ExecuteScalarByte(DataAccess.ControlTypeName)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Runs a fixed count query and allows saving below 10: 9 returns False, 10 returns True. Any
    ''' failure returns True, so a query error also blocks saving. Only consulted when SentinelValue
    ''' is 657893.
    ''' </summary>
    Private Function IsRecordLimitReached() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143775507)
            Dim l_db As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If l_db < 10 Then Return False Else Return True
        Catch : Return True : End Try
    End Function

    ''' <summary>
    ''' The gates run in order: the record limit (only under SentinelValue 657893),
    ''' DataAccess2.CheckNotLocked, ValidateInput, then a Yes/No/Cancel question where only Yes
    ''' proceeds. DataAccess.IsDirty then picks SqlClient with DataAccess.ConnectionString or OleDb
    ''' with DataAccess2.ConnectionString. Each branch writes both documents through one command
    ''' bound to one transaction.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim l_sql As String
        Dim l_sorszamozott As Boolean
        Dim l_tipusId As Integer
        Dim l_elotag As String
        Dim l_sorszam As Integer
        Try
            If MainMenuHelper.SentinelValue = 657893 Then
                If IsRecordLimitReached() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            If Not DataAccess2.CheckNotLocked() Then Exit Sub
            If Not ValidateInput() Then Exit Sub
            ' ValidateInput has already required a valid SearchLookup selection, so its value is
            ' converted directly.
            _partnerId = CInt(SearchLookup.EditValue)
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142921954)), TranslationModule.Translate(CallerVerifier.GetString2(-1143679540)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                l_sorszam = 0
                If DataAccess.IsDirty Then
                    Dim l_kapcsolat As New SqlConnection(DataAccess.ConnectionString)
                    Dim l_parancs As New SqlCommand
                    ' The connection opens outside the inner Try, so a failure here reaches the
                    ' outer Catch with no transaction to roll back.
                    If l_kapcsolat.State = ConnectionState.Closed Then l_kapcsolat.Open()
                    Dim l_tranzakcio As SqlTransaction = l_kapcsolat.BeginTransaction
                    l_parancs.Connection = l_kapcsolat
                    l_parancs.Transaction = l_tranzakcio
                    Try
                        ' Each document follows the same steps. First a type id is read for the
                        ' lookup value, falling back to that value when the query gives 0. Then
                        ' comes the prefix string l_elotag, then whether that type is numbered. A
                        ' numbered type takes the stored counter plus one, so 41 becomes 42; an
                        ' unnumbered one keeps l_sorszam at 0.
                        l_sql = CallerVerifier.GetString2(-1144355073) & RightLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_tipusId = CInt(l_parancs.ExecuteScalar)
                        If l_tipusId = 0 Then l_tipusId = CInt(RightLookup.EditValue)
                        l_sql = CallerVerifier.GetString2(-1144355187) & RightLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_elotag = CStr(l_parancs.ExecuteScalar)
                        l_sql = CallerVerifier.GetString2(-1144511328) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_sorszamozott = CBool(l_parancs.ExecuteScalar)
                        If l_sorszamozott Then
                            l_sql = CallerVerifier.GetString2(-1144511385) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                            l_parancs.CommandText = l_sql
                            l_sorszam = CInt(l_parancs.ExecuteScalar)
                            l_sorszam = l_sorszam + 1
                        End If
                        ' The header insert carries the partner id, _partnerRef, the lookup value,
                        ' l_elotag, the number, today's date through SwapDayMonthFormat, the time
                        ' of day and RightTotalLookup's value, all concatenated into the text.
                        l_sql = CallerVerifier.GetString2(-1142921575) & _partnerId.ToString & CallerVerifier.GetString2(-1144066343) & _partnerRef.ToString & CallerVerifier.GetString2(-1144066343) & RightLookup.EditValue & CallerVerifier.GetString2(-1144185606) & l_elotag & CallerVerifier.GetString2(-1144016215) & l_sorszam.ToString & CallerVerifier.GetString2(-1144279618) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144279628) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & RightTotalLookup.EditValue & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteScalar()
                        l_parancs.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' The new id comes from a separate statement run after the insert on the
                        ' same connection and transaction.
                        _firstDocId = CInt(l_parancs.ExecuteScalar)
                        If _firstDocId > 0 Then
                            ' DataRowCount covers data rows only, so the new-item row is not
                            ' saved. Each line insert copies eleven cells of a row. The seven
                            ' numeric cells go through NormalizeDecimalPoint, and the two text
                            ' cells through EscapeQuotes.
                            For I_ As Integer = 0 To MainView.DataRowCount - 1 Step 1
                                l_sql = CallerVerifier.GetString2(-1143767166) & _firstDocId.ToString & CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144853677)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123753))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql += CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144212466)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144125052)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144126548)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144110079)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144295311)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144863899)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144010416)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144113078)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123118))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql &= CallerVerifier.GetString2(-1142364392)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            Next I_
                            ' The new number is written back inside the same transaction, so a
                            ' rollback also undoes it.
                            If l_sorszamozott Then
                                l_sql = CallerVerifier.GetString2(-1144510890) & l_sorszam.ToString & CallerVerifier.GetString2(-1144354543) & RightLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            End If
                        Else
                            ' An id of 0 or less shows a warning and exits without Commit or
                            ' Rollback. The Finally still closes the connection.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363406)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        ' The second document repeats the steps with SecondaryLookup and
                        ' LeftLookup. l_sorszam is reset first, so an unnumbered second type gets
                        ' 0 rather than the first document's number.
                        l_sql = CallerVerifier.GetString2(-1144355073) & SecondaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_tipusId = CInt(l_parancs.ExecuteScalar)
                        If l_tipusId = 0 Then l_tipusId = CInt(SecondaryLookup.EditValue)
                        l_sorszam = 0
                        l_sql = CallerVerifier.GetString2(-1144355187) & SecondaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_elotag = CStr(l_parancs.ExecuteScalar)
                        l_sql = CallerVerifier.GetString2(-1144511328) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_sorszamozott = CBool(l_parancs.ExecuteScalar)
                        If l_sorszamozott Then
                            l_sql = CallerVerifier.GetString2(-1144511385) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                            l_parancs.CommandText = l_sql
                            l_sorszam = CInt(l_parancs.ExecuteScalar)
                            l_sorszam = l_sorszam + 1
                        End If
                        l_sql = CallerVerifier.GetString2(-1142921575) & _partnerId.ToString & CallerVerifier.GetString2(-1144066343) & _partnerRef.ToString & CallerVerifier.GetString2(-1144066343) & SecondaryLookup.EditValue & CallerVerifier.GetString2(-1144185606) & l_elotag & CallerVerifier.GetString2(-1144016215) & l_sorszam.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144279628) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & LeftLookup.EditValue & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteScalar()
                        l_parancs.CommandText = CallerVerifier.GetString2(-1144354481)
                        _secondDocId = CInt(l_parancs.ExecuteScalar)
                        If _secondDocId > 0 Then
                            For I_ As Integer = 0 To MainView.DataRowCount - 1 Step 1
                                l_sql = CallerVerifier.GetString2(-1143767166) & _secondDocId.ToString & CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144853677)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123753))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql += CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144212466)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144125052)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144126548)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144110079)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144295311)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144863899)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144010416)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144113078)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123118))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql &= CallerVerifier.GetString2(-1142364392)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            Next I_
                            If l_sorszamozott Then
                                l_sql = CallerVerifier.GetString2(-1144510890) & l_sorszam.ToString & CallerVerifier.GetString2(-1144354543) & SecondaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363192)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        ' Four follow-up statements run for each document id, two of them built
                        ' with FormLauncher.ColorSchemeIndex. All of them run before Commit, so
                        ' any failure rolls back both documents.
                        l_sql = CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353703) & _firstDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _firstDocId.ToString
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144353112) & _firstDocId.ToString & CallerVerifier.GetString2(-1144253922)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144509510) & _firstDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353703) & _secondDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _secondDocId.ToString
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144353112) & _secondDocId.ToString & CallerVerifier.GetString2(-1144253922)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144509510) & _secondDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()

                        ' l_elsoId copies _firstDocId for two more statements, which run for the
                        ' first document only and only in the SqlClient branch.
                        Dim l_elsoId As Integer = _firstDocId
                        l_sql = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1142921726) & l_elsoId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1143435656) & l_elsoId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()

                        ' After Commit, the print buttons appear and read _firstDocId and
                        ' _secondDocId.
                        l_tranzakcio.Commit()
                        PrintFirstButton.Visible = True
                        PrintSecondButton.Visible = True
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142921256)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Catch ex As Exception : l_tranzakcio.Rollback() : XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally : l_kapcsolat.Close() : End Try
                Else
                    ' The OleDb branch mirrors the SqlClient one but uses its own statement texts.
                    ' The second header uses a different insert text from the first, and the date
                    ' and time are joined with different separators.
                    Dim l_kapcsolat As New OleDbConnection(DataAccess2.ConnectionString)
                    Dim l_parancs As New OleDbCommand
                    If l_kapcsolat.State = ConnectionState.Closed Then l_kapcsolat.Open()
                    Dim l_tranzakcio As OleDbTransaction = l_kapcsolat.BeginTransaction
                    l_parancs.Connection = l_kapcsolat
                    l_parancs.Transaction = l_tranzakcio
                    Try
                        l_sql = CallerVerifier.GetString2(-1144349925) & RightLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_tipusId = CInt(l_parancs.ExecuteScalar)
                        If l_tipusId = 0 Then l_tipusId = CInt(RightLookup.EditValue)
                        l_sql = CallerVerifier.GetString2(-1144509307) & RightLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_elotag = CStr(l_parancs.ExecuteScalar)
                        l_sql = CallerVerifier.GetString2(-1144511328) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_sorszamozott = CBool(l_parancs.ExecuteScalar)
                        If l_sorszamozott Then
                            l_sql = CallerVerifier.GetString2(-1144511385) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                            l_parancs.CommandText = l_sql
                            l_sorszam = CInt(l_parancs.ExecuteScalar)
                            l_sorszam = l_sorszam + 1
                        End If
                        l_sql = CallerVerifier.GetString2(-1142921575) & _partnerId.ToString & CallerVerifier.GetString2(-1144066343) & _partnerRef.ToString & CallerVerifier.GetString2(-1144066343) & RightLookup.EditValue & CallerVerifier.GetString2(-1144185606) & l_elotag & CallerVerifier.GetString2(-1144016215) & l_sorszam.ToString & CallerVerifier.GetString2(-1144275105) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144165470) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & RightTotalLookup.EditValue & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteScalar()
                        l_parancs.CommandText = CallerVerifier.GetString2(-1144349263)
                        _firstDocId = CInt(l_parancs.ExecuteScalar)
                        If _firstDocId > 0 Then
                            For I_ As Integer = 0 To MainView.DataRowCount - 1 Step 1
                                l_sql = CallerVerifier.GetString2(-1143767166) & _firstDocId.ToString & CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144853677)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123753))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql += CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144212466)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144125052)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144126548)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144110079)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144295311)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144863899)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144010416)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144113078)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123118))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql &= CallerVerifier.GetString2(-1142364392)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            Next I_
                            If l_sorszamozott Then
                                l_sql = CallerVerifier.GetString2(-1144510890) & l_sorszam.ToString & CallerVerifier.GetString2(-1144354543) & RightLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363406)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        l_sql = CallerVerifier.GetString2(-1144349925) & SecondaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_tipusId = CInt(l_parancs.ExecuteScalar)
                        If l_tipusId = 0 Then l_tipusId = CInt(SecondaryLookup.EditValue)
                        l_sorszam = 0
                        l_sql = CallerVerifier.GetString2(-1144509307) & SecondaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_elotag = CStr(l_parancs.ExecuteScalar)
                        l_sql = CallerVerifier.GetString2(-1144511328) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_sorszamozott = CBool(l_parancs.ExecuteScalar)
                        If l_sorszamozott Then
                            l_sql = CallerVerifier.GetString2(-1144511385) & l_tipusId.ToString & CallerVerifier.GetString2(-1144100262)
                            l_parancs.CommandText = l_sql
                            l_sorszam = CInt(l_parancs.ExecuteScalar)
                            l_sorszam = l_sorszam + 1
                        End If
                        l_sql = CallerVerifier.GetString2(-1142921323) & _partnerId.ToString & CallerVerifier.GetString2(-1144066343) & _partnerRef.ToString & CallerVerifier.GetString2(-1144066343) & SecondaryLookup.EditValue & CallerVerifier.GetString2(-1144185606) & l_elotag & CallerVerifier.GetString2(-1144016215) & l_sorszam.ToString & CallerVerifier.GetString2(-1144275105) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144165470) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & LeftLookup.EditValue & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteScalar()
                        l_parancs.CommandText = CallerVerifier.GetString2(-1144349263)
                        _secondDocId = CInt(l_parancs.ExecuteScalar)
                        If _secondDocId > 0 Then
                            For I_ As Integer = 0 To MainView.DataRowCount - 1 Step 1
                                l_sql = CallerVerifier.GetString2(-1143767166) & _secondDocId.ToString & CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144853677)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123753))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql += CallerVerifier.GetString2(-1144066343) & MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144212466)))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144125052)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144126548)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144110079)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144295311)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144863899)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144010416)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144113078)))))
                                l_sql = l_sql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(MainView.GetRowCellValue(I_, MainView.Columns(CallerVerifier.GetString2(-1144123118))))) & CallerVerifier.GetString2(-1144101247)
                                l_sql &= CallerVerifier.GetString2(-1142364392)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            Next I_
                            If l_sorszamozott Then
                                l_sql = CallerVerifier.GetString2(-1144510890) & l_sorszam.ToString & CallerVerifier.GetString2(-1144354543) & SecondaryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                l_parancs.CommandText = l_sql
                                l_parancs.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363192)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        ' Six follow-up statements run for each document here, and the third one
                        ' differs between the two documents. There is no l_elsoId step in this
                        ' branch.
                        l_sql = CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144508837) & _firstDocId.ToString
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _firstDocId.ToString
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144508455) & _firstDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144298779) & _firstDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144298497) & _firstDocId.ToString & CallerVerifier.GetString2(-1144153456)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144298284) & _firstDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144508837) & _secondDocId.ToString
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _secondDocId.ToString
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1142676239) & _secondDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144298779) & _secondDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144298497) & _secondDocId.ToString & CallerVerifier.GetString2(-1144153456)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()
                        l_sql = CallerVerifier.GetString2(-1144298284) & _secondDocId.ToString & CallerVerifier.GetString2(-1144100262)
                        l_parancs.CommandText = l_sql
                        l_parancs.ExecuteNonQuery()

                        l_tranzakcio.Commit()
                        PrintFirstButton.Visible = True
                        PrintSecondButton.Visible = True
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142921443)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Catch ex As Exception : l_tranzakcio.Rollback() : XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally : l_kapcsolat.Close() : End Try
                End If
            End If
        Catch ex As Exception : XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows its message and returns False. In these
    ''' single-line If statements, everything after Then, including Return False, belongs to the
    ''' condition. The partner must be valid and map to a non-zero _partnerRef. All four document
    ''' lookups must be valid, and the grid needs at least one data row.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(SearchLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143768389)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Return False
            _partnerRef = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144832159) & SearchLookup.EditValue.ToString & CallerVerifier.GetString2(-1144253922))
            If _partnerRef = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142921054)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Return False
            If Not GridHelper.ValidateLookUpEdit(RightLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362429)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If Not GridHelper.ValidateLookUpEdit(SecondaryLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362522)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If Not GridHelper.ValidateLookUpEdit(RightTotalLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362158)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If Not GridHelper.ValidateLookUpEdit(LeftLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142362243)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            If MainView.DataRowCount = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142361364)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information) : Return False
            ' The stock check applies only to modes 2 and 3. When rows are short, mode 3 asks a
            ' question with No as the default button and continues only on Yes, while mode 2 shows
            ' an error and refuses. Example: two short rows put 2 into the message through
            ' String.Format.
            If _stockCheckMode = 3 Or _stockCheckMode = 2 Then
                Dim l_hianyzo_db As Integer = CountShortages()
                If l_hianyzo_db > 0 Then
                    If _stockCheckMode = 3 Then
                        If Not XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142361590)), l_hianyzo_db), TranslationModule.Translate(CallerVerifier.GetString2(-1142360913)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then Return False
                    Else : XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142360980)), l_hianyzo_db), TranslationModule.Translate(CallerVerifier.GetString2(-1142360770)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception : XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts rows whose stock is below column -1144126548. The stock is read by
    ''' ExportHelper.ReadDecimalForId from the row's column keyed -1144315611. Example: stock 5
    ''' against 7 counts, but 7 against 7 does not. If anything throws, the Catch falls through and
    ''' the function returns Integer's default of 0, so ValidateInput sees no shortage.
    ''' </summary>
    Private Function CountShortages() As Integer
        Try
            Dim I_ As Integer = 0
            Dim l_hianyzo_db As Integer = 0
            Dim l_keszlet As Decimal = 0
            Dim l_igeny As Decimal = 0
            For I_ = 0 To MainView.DataRowCount - 1 Step 1
                l_keszlet = ExportHelper.ReadDecimalForId(CInt(MainView.GetRowCellValue(I_, MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611)))))
                l_igeny = AppHelper.ParseRoundedDecimal(MainView.GetRowCellValue(I_, MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))), 8)
                If (l_keszlet - l_igeny) < 0 Then l_hianyzo_db = l_hianyzo_db + 1
            Next I_
            Return l_hianyzo_db
        Catch : End Try
    End Function

    ''' <summary>
    ''' Opens the first document saved by the last successful save. Before any save in this form
    ''' instance, _firstDocId is 0.
    ''' </summary>
    Private Sub PrintFirstButton_Click(sender As Object, e As EventArgs) Handles PrintFirstButton.Click
        FormLauncher.OpenGridDetail(Me, _firstDocId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub

    ''' <summary>
    ''' Opens the second document saved by the last successful save, through the same call as the
    ''' first button.
    ''' </summary>
    Private Sub PrintSecondButton_Click(sender As Object, e As EventArgs) Handles PrintSecondButton.Click
        FormLauncher.OpenGridDetail(Me, _secondDocId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub

    ''' <summary>
    ''' The menu item and the Delete key both remove rows through GridHelper.DeleteSelectedRows.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        GridHelper.DeleteSelectedRows(MainView)
    End Sub

    Private Sub MainGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.Delete Then GridHelper.DeleteSelectedRows(MainView)
    End Sub

    ''' <summary>
    ''' Enter adds the typed text as a new row through ExportHelper.AddItemRow. It passes the
    ''' category label, the current price caption, FormLauncher.LineCount, the id column key and
    ''' today's date. RightLookup's value goes in as l_azonosito when the lookup is valid, and 0
    ''' otherwise. The SentinelValue test from Load blocks this as well. The Finally clears and
    ''' refocuses the input whether or not a row was added.
    ''' </summary>
    Private Sub InputEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles InputEdit.KeyDown
        If e.KeyCode = Keys.Return Then
            Try
                If InputEdit.Text.Trim.Length = 0 Then Exit Sub
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023683)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim l_db As Integer = 0
                Dim l_azonosito As Integer = 0
                If GridHelper.ValidateLookUpEdit(RightLookup, String.Empty, False, False) Then l_azonosito = CInt(RightLookup.EditValue)
                ExportHelper.AddItemRow(MainGrid, MainView, InputEdit.Text, _categoryLabel, GetPriceCaption(), False, True, True, l_db, l_azonosito, FormLauncher.LineCount, 0, True, CallerVerifier.GetString2(-1144853677), Today.Date, 0, 0, 0, 0, False, 0, String.Empty, 0, String.Empty, 0, 0, 0)
            Catch
            Finally
                InputEdit.Text = String.Empty
                InputEdit.Select()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own message for a row that fails ValidateRow.
    ''' </summary>
    Private Sub MainView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' For the l_azonosito column's search editor, the popup columns are generated when the editor
    ''' opens. The first column is hidden and the popup is sized to fit the rest.
    ''' </summary>
    Private Sub MainView_ShownEditor(sender As Object, e As EventArgs) Handles MainView.ShownEditor
        Try
            Dim l_nezet As GridView = CType(sender, GridView)
            If l_nezet.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144853677) AndAlso TypeOf l_nezet.ActiveEditor Is SearchLookUpEdit Then
                Dim l_szerkeszto As SearchLookUpEdit = CType(l_nezet.ActiveEditor, SearchLookUpEdit)
                l_szerkeszto.Properties.PopulateViewColumns()
                l_szerkeszto.Properties.View.Columns(0).Visible = False
                l_szerkeszto.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                l_szerkeszto.Properties.View.BestFitColumns()
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Runs before a row is committed, both for user edits and for the UpdateCurrentRow in the item
    ''' branch. The id and the integer column must be non-zero, the name text non-empty, and column
    ''' -1144126548 a non-zero decimal. Six numeric columns must not be empty. Each helper receives
    ''' e so it can mark the row invalid.
    ''' </summary>
    Private Sub MainView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim l_nezet As GridView = CType(sender, GridView)
            GridHelper.ValidateNonZeroInteger(l_nezet, CallerVerifier.GetString2(-1144853677), e)
            GridHelper.ValidateNonEmptyString(l_nezet, CallerVerifier.GetString2(-1144123753), e)
            GridHelper.ValidateNonZeroInteger(l_nezet, CallerVerifier.GetString2(-1144212466), e)
            GridHelper.ValidateColumnNotEmpty(l_nezet, CallerVerifier.GetString2(-1144125052), e, True)
            GridHelper.ValidateNonZeroDecimal(l_nezet, CallerVerifier.GetString2(-1144126548), e)
            GridHelper.ValidateColumnNotEmpty(l_nezet, CallerVerifier.GetString2(-1144110079), e, True)
            GridHelper.ValidateColumnNotEmpty(l_nezet, CallerVerifier.GetString2(-1144295311), e, True)
            GridHelper.ValidateColumnNotEmpty(l_nezet, CallerVerifier.GetString2(-1144863899), e, True)
            GridHelper.ValidateColumnNotEmpty(l_nezet, CallerVerifier.GetString2(-1144010416), e, True)
            GridHelper.ValidateColumnNotEmpty(l_nezet, CallerVerifier.GetString2(-1144113078), e, True)
        Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first column of SearchLookup's popup each time it opens.
    ''' </summary>
    Private Sub SearchLookup_Popup(sender As Object, e As EventArgs) Handles SearchLookup.Popup
        Try
            SearchLookup.Properties.View.Columns(0).Visible = False
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick SecondaryLookup's value in a separate selection form.
    ''' </summary>
    Private Sub PickSecondaryButton_Click(sender As Object, e As EventArgs) Handles PickSecondaryButton.Click
        FormLauncher.OpenSelectedItemForm(SecondaryLookup)
    End Sub

    ''' <summary>
    ''' Lets the user pick RightLookup's value in a separate selection form.
    ''' </summary>
    Private Sub PickRightButton_Click(sender As Object, e As EventArgs) Handles PickRightButton.Click
        FormLauncher.OpenSelectedItemForm(RightLookup)
    End Sub

    ''' <summary>
    ''' Runs RefreshPrices, which rewrites every row's price for the current _categoryLabel.
    ''' </summary>
    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        RefreshPrices()
    End Sub

End Class
