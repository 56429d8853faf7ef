' Sets up the entry edit form when it loads and saves its state when it closes. Loading checks a
' feature permission, restores the window bounds, and binds the currency, unit and category
' lookups. It then reads visibility flags, a page title and index, and default lookup values,
' either from an XML settings file (when _loadFromFile is True) or from the component returned by
' ServiceRegistry.GetComponent76. Those flags decide which optional lookups are bound and which
' are hidden together with their companion controls. InitializeLookups then prepares the lines
' grid: it stores column settings, runs the query through LoadReportData, applies the layout, adds
' footer summaries and attaches the in-grid editors through ConfigureRepositoryItems.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' When True, load reads its settings from an XML file whose path comes from the settings key,
    ''' and closing skips the entry refresh on the component.
    ''' </summary>
    Dim _loadFromFile As Boolean
    ''' <summary>
    ''' Decides whether StatusLookup is bound or hidden. It is set either from the XML file or from
    ''' the component's ShowStatus.
    ''' </summary>
    Dim _showStatus As Boolean
    ''' <summary>
    ''' Built in InitializeLookups from _lastCode, _queryFilter and _querySuffix, and run by
    ''' LoadReportData to fill the lines grid, so it must be assigned before that call.
    ''' </summary>
    Dim _query As String
    ''' <summary>
    ''' Sized after the grid layout is applied, with one entry per item in _columnNames, matching
    ''' the size of _cellValues.
    ''' </summary>
    Dim _originalValues As List(Of String)

#Region "SUPPORT"

    ''' <summary>
    ''' Bounds are saved before the refresh so they persist even if the refresh throws. Every
    ''' exception is swallowed, so closing never shows an error.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If Not _loadFromFile Then
                ServiceRegistry.GetComponent76().RefreshEntries()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here. The flags must be set, from the file or from the component, before the
    ''' blocks that bind or hide the optional lookups. Values copied from the record editor form are
    ''' assigned only after those lookups are bound. Any exception closes the splash screen and
    ''' shows the message for 10000 ms through ShowTimedAlert.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 93 is checked first. When it is not allowed, the splash screen is closed, an
            ' error built from translated text, the number 93 and AppHelper.AppInfo is shown, and
            ' closing the form is requested.
            If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144247508)) Then SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 93 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()

            FormLauncher.RestoreFormBounds(Me, 960, 620)
            ' Each base lookup stores its source text in Tag and then passes that same Tag to
            ' BindLookUpFromFile, so Tag keeps the text the binding used. These three are bound in
            ' both modes, unlike the optional lookups further down.
            CurrencyLookup.Tag = CallerVerifier.GetString2(-1144215619) : GridHelper.BindLookUpFromFile(CurrencyLookup, CurrencyLookup.Tag, CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144215754), String.Empty, False, 12)
            UnitLookup.Tag = CallerVerifier.GetString2(-1144215783) : GridHelper.BindLookUpFromFile(UnitLookup, UnitLookup.Tag, CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144058722), String.Empty, False, 12)
            CategoryLookup.Tag = CallerVerifier.GetString2(-1144215446) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144215063), String.Empty, False) & CallerVerifier.GetString2(-1144215047) : GridHelper.BindLookUpFromFile(CategoryLookup, CategoryLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144215076), String.Empty, False, 12)
            If _loadFromFile Then
                Dim root As XElement
                ' The path is read from the settings key, with an empty string returned when no
                ' value is stored.
                Dim settingsFile As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144215133), String.Empty))
                ' When the file is missing, the user sees the path in an error and picks a file
                ' through an open dialog. The dialog's result replaces settingsFile and decides
                ' whether anything is read.
                If Not File.Exists(settingsFile) Then SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), settingsFile), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : settingsFile = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
                ' A zero-length path skips all file reading, so the flags, title and lookup values
                ' keep whatever they held before.
                If settingsFile.Length > 0 Then
                    ' XDocument.Load throws on a missing or malformed file. The outer Catch
                    ' handles that, and the remaining load steps are skipped.
                    root = XDocument.Load(settingsFile).Root
                    ' The page index is read without its own Try. If the element is missing,
                    ' Element returns Nothing, .Value throws, and the outer Catch ends the load.
                    _pageIndex = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144215119)).Value)
                    ' Each flag has its own Try, so a missing element or a value Boolean.Parse
                    ' rejects leaves only that flag unchanged. For example, "true" parses to True,
                    ' while "1" throws and the old value stays.
                    Try : _isDirty = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215140)).Value) : Catch : End Try
                    Try : _hasChanges = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215194)).Value) : Catch : End Try
                    Try : _showStatus = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215229)).Value) : Catch : End Try
                    Try : _isLoading = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215254)).Value) : Catch : End Try
                    Try : _isValid = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215235)).Value) : Catch : End Try
                    Try : _isExpanded = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215295)).Value) : Catch : End Try

                    ' The title is optional like the flags. When it is absent, the previous
                    ' _pageTitle is what ClearControl shows.
                    Try : _pageTitle = root.Element(CallerVerifier.GetString2(-1144214806)).Value : Catch : End Try

                    _pageIndex = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144215119)).Value)
                    ClearControl.Text = _pageTitle
                    ' Currency and unit take whatever ParseIntOrNull returns for the element text.
                    ' A missing element leaves the current EditValue in place.
                    Try : CurrencyLookup.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144217318)).Value) : Catch : End Try
                    Try : UnitLookup.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144013860)).Value) : Catch : End Try
                End If
            Else
                ' Non-file mode maps the component's properties onto the flag fields by position:
                ' ShowCustomer to _isDirty, ShowRegion to _isLoading, ShowType to _isExpanded,
                ' ShowContact to _hasChanges and ShowProduct to _isValid. Those fields gate the
                ' customer, region, type, assignee and product lookups below.
                ClearControl.Text = ServiceRegistry.GetComponent76().PageTitle
                _pageIndex = ServiceRegistry.GetComponent76().PageIndex
                _isDirty = ServiceRegistry.GetComponent76().ShowCustomer
                _isLoading = ServiceRegistry.GetComponent76().ShowRegion
                _showStatus = ServiceRegistry.GetComponent76().ShowStatus
                _isExpanded = ServiceRegistry.GetComponent76().ShowType
                _hasChanges = ServiceRegistry.GetComponent76().ShowContact
                _isValid = ServiceRegistry.GetComponent76().ShowProduct
                ' Default IDs are applied only when positive, so 0 or a negative value leaves the
                ' lookup's EditValue as it was.
                If ServiceRegistry.GetComponent76().DefaultCurrencyId > 0 Then CurrencyLookup.EditValue = ServiceRegistry.GetComponent76().DefaultCurrencyId
                If ServiceRegistry.GetComponent76().DefaultUnitId > 0 Then UnitLookup.EditValue = ServiceRegistry.GetComponent76().DefaultUnitId
            End If

            ' The reference date is today at midnight, and the reference time is the current
            ' moment.
            ReferenceDateEdit.DateTime = Now.Date
            ReferenceTimeEdit.Time = Now

            Try
                ' With _mode 0, the start and end come from the scheduler's selected interval and
                ' the category from the selected resource. For example, a 09:00–10:30 selection
                ' gives first values of 09:00 and end values of 10:30. A failure such as no
                ' selection is swallowed, leaving whatever was assigned before it.
                If _mode = 0 Then
                    FirstDateEdit.DateTime = ServiceRegistry.GetComponent76().Scheduler.SelectedInterval.Start
                    FirstTimeEdit.Time = ServiceRegistry.GetComponent76().Scheduler.SelectedInterval.Start
                    ' The interval end goes into SecondDateEdit and StartTimeEdit.
                    SecondDateEdit.DateTime = ServiceRegistry.GetComponent76().Scheduler.SelectedInterval.End
                    StartTimeEdit.Time = ServiceRegistry.GetComponent76().Scheduler.SelectedInterval.End
                    CategoryLookup.EditValue = ServiceRegistry.GetComponent76().Scheduler.SelectedResource.Id
                Else
                    FirstDateEdit.DateTime = Now.Date
                    FirstTimeEdit.Time = Now
                    SecondDateEdit.DateTime = Now.Date
                    StartTimeEdit.Time = Now
                End If
            Catch
            End Try

            ' Each optional lookup follows the same pattern. When its flag is True, the query text
            ' is built into Tag, bound, and the auto filter row is turned on. When it is False,
            ' the lookup and its companion controls are hidden, so the flag controls both data
            ' loading and layout.
            If _isDirty Then
                CustomerLookup.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144215006)
                GridHelper.BindSearchLookUpFromDatabase(CustomerLookup, CType(CustomerLookup.Properties, RepositoryItemGridLookUpEditBase).View, CustomerLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
                CType(CustomerLookup.Properties, RepositoryItemGridLookUpEditBase).View.OptionsView.ShowAutoFilterRow = True
            Else
                CustomerLookup.Visible = False
                TitleLabel.Visible = False
                SearchButton.Visible = False
            End If
            If _isLoading Then
                ' The region query text repeats DefaultBackgroundPath between fixed pieces. The
                ' product query further down has the same shape with different pieces.
                RegionLookup.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144214641) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)
                GridHelper.BindSearchLookUpFromDatabase(RegionLookup, CType(RegionLookup.Properties, RepositoryItemGridLookUpEditBase).View, RegionLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144213896), True, True)
                CType(RegionLookup.Properties, RepositoryItemGridLookUpEditBase).View.OptionsView.ShowAutoFilterRow = True
            Else
                RegionLookup.Visible = False
                StatusLabel.Visible = False
                PrintButton.Visible = False
            End If

            ' Status and type are bound from file like the base lookups and get no auto filter
            ' row. Customer, region, assignee and product use BindSearchLookUpFromDatabase with
            ' their grid views instead.
            If _showStatus Then
                StatusLookup.Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144213609)
                GridHelper.BindLookUpFromFile(StatusLookup, StatusLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 12)
            Else
                StatusLookup.Visible = False
                ProductLabel.Visible = False
            End If

            If _isExpanded Then
                TypeLookup.Tag = CallerVerifier.GetString2(-1144213715) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213312), String.Empty, False) & CallerVerifier.GetString2(-1144213292)
                GridHelper.BindLookUpFromFile(TypeLookup, TypeLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            Else
                TypeLookup.Visible = False
                ClearControl.Visible = False
            End If

            If _hasChanges Then
                AssigneeLookup.Tag = CallerVerifier.GetString2(-1144213367) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144242279)
                GridHelper.BindSearchLookUpFromDatabase(AssigneeLookup, CType(AssigneeLookup.Properties, RepositoryItemGridLookUpEditBase).View, AssigneeLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), CallerVerifier.GetString2(-1144215015), True, True)
                CType(AssigneeLookup.Properties, RepositoryItemGridLookUpEditBase).View.OptionsView.ShowAutoFilterRow = True
            Else
                AssigneeLookup.Visible = False
                DetailHost.Visible = False
            End If

            If _isValid Then
                ProductLookup.Tag = CallerVerifier.GetString2(-1144212994) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144213105) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144212234), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)
                GridHelper.BindSearchLookUpFromDatabase(ProductLookup, CType(ProductLookup.Properties, RepositoryItemGridLookUpEditBase).View, ProductLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144212263), True, True)
                CType(ProductLookup.Properties, RepositoryItemGridLookUpEditBase).View.OptionsView.ShowAutoFilterRow = True
            Else
                ProductLookup.Visible = False
                DetailLabel.Visible = False
            End If

            Try
                ' With _mode above 0, four values are copied from the record editor form. This
                ' runs after the lookups are bound above, and any failure here is swallowed
                ' without stopping the load.
                If _mode > 0 Then
                    CustomerLookup.EditValue = ServiceRegistry.GetRecordEditorForm15().ItemSearchLookUp.EditValue
                    StatusLookup.EditValue = ServiceRegistry.GetRecordEditorForm15().CategoryLookUp.EditValue
                    AssigneeLookup.EditValue = ServiceRegistry.GetRecordEditorForm15().SupplierSearchLookUp.EditValue
                    CategoryLookup.EditValue = ServiceRegistry.GetRecordEditorForm15().StatusLookUp.EditValue
                End If
            Catch
            End Try

            ' Runs last in the Try, after all header controls have been set. It is skipped when
            ' any earlier step throws.
            InitializeLookups()

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally always runs, so the menu is cleared and the form translated even when
            ' loading failed or a close was requested.
            MoreMenu.ClearLinks()
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The steps run in a required order: schema, column settings, query and data load, layout,
    ''' value lists sized from the column names, summaries, editors, then forced grid
    ''' initialization. Each later step relies on the state an earlier one produced.
    ''' </summary>
    Private Sub InitializeLookups()
        Try
            ' The handler is added once per call of this method, before the editor it listens to
            ' is configured.
            AddHandler _searchLookUpEditor.CloseUp, AddressOf CaptureFilterText

            _lineColumns = DataAccess2.GetTableSchema(CallerVerifier.GetString2(-1144212402))
            ' When the schema has no fields, the user is told, the form is closed and no further
            ' setup runs.
            If _lineColumns.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()
                Exit Sub
            End If

            ' Each call stores one column setting in _lineColumns. All of them must come before
            ' ApplyColumnLayout, which reads _lineColumns.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144212439), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212035), CallerVerifier.GetString2(-1144212093), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212110), CallerVerifier.GetString2(-1144212155), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212218), CallerVerifier.GetString2(-1144211734), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211745), CallerVerifier.GetString2(-1144211808), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211865), CallerVerifier.GetString2(-1144211850), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211935), CallerVerifier.GetString2(-1144211915), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144211470), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), _lineColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _lineColumns)

            ' The list is cleared before its single entry is added, so running this again does not
            ' add duplicates.
            _hiddenColumns.Clear()
            _hiddenColumns.Add(CallerVerifier.GetString2(-1144211546))


            ' _errorMessages is not cleared first, so each call appends another entry.
            _errorMessages.Add(CallerVerifier.GetString2(-1144246573))

            _lastCode = CallerVerifier.GetString2(-1144225014)
            _queryFilter = CallerVerifier.GetString2(-1144210985)
            _querySuffix = CallerVerifier.GetString2(-1144101327)
            _query = DataAccess.JoinNonEmpty(_lastCode, _queryFilter, _querySuffix)
            LoadReportData()

            ' Layout is applied after the data load. _columnNames is read right after this call,
            ' and its count then sizes both value lists.
            GridHelper.ApplyColumnLayout(LinesGridView, _lineColumns, _columnNames)

            ' For example, 12 column names give two lists of 12 entries each.
            _cellValues = DataAccess.CreateBlankStrings(_columnNames.Count)
            _originalValues = DataAccess.CreateBlankStrings(_columnNames.Count)

            LinesGridView.OptionsView.ColumnAutoWidth = True
            ' The four summary fields are the same field names passed to SetColumnLayoutValue
            ' above.
            GridHelper.AddFooterSummary(LinesGridView, CallerVerifier.GetString2(-1144010416), String.Empty, 2)
            GridHelper.AddFooterSummary(LinesGridView, CallerVerifier.GetString2(-1144122903), String.Empty, 2)
            GridHelper.AddFooterSummary(LinesGridView, CallerVerifier.GetString2(-1144110079), String.Empty, 2)
            GridHelper.AddFooterSummary(LinesGridView, CallerVerifier.GetString2(-1144113078), String.Empty, 2)


            ' Editors are attached after the layout because ConfigureRepositoryItems finds its
            ' target columns by field name in LinesGridView.Columns.
            ConfigureRepositoryItems()
            ConfigureGridColumns(LinesGridView)

            LinesGrid.ForceInitialize()

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            ' Unlike HandleFormLoad, errors here are shown in a message box rather than a timed
            ' alert.
            XtraMessageBox.Show(ex.Message.ToString, CallerVerifier.GetString2(-1144101147))
        End Try

    End Sub
    ''' <summary>
    ''' A wait form is shown while the query runs. Any error is swallowed, leaving DataSource as it
    ''' was, and Finally closes the wait form in every case.
    ''' </summary>
    Private Sub LoadReportData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LinesGrid.DataSource = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Binds two in-grid editors and assigns each to a column looked up by field name. The columns
    ''' are ones given settings in InitializeLookups. If a column is absent, Columns returns
    ''' Nothing, the assignment throws, and the silent Catch skips the rest.
    ''' </summary>
    Private Sub ConfigureRepositoryItems()
        Try
            _lookUpEditor.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            GridHelper.BindRepositoryLookUpFromFile(_lookUpEditor, CStr(_lookUpEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            LinesGrid.RepositoryItems.Add(_lookUpEditor) : LinesGridView.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = _lookUpEditor

            ' The search query text includes MainMenuHelper.EditionName, so the list it loads
            ' depends on the edition.
            _searchLookUpEditor.Tag = CallerVerifier.GetString2(-1144211040) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144210716) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(_searchLookUpEditor, _searchLookUpEditor.View, CStr(_searchLookUpEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
            LinesGrid.RepositoryItems.Add(_searchLookUpEditor) : LinesGridView.Columns(CallerVerifier.GetString2(-1144212385)).ColumnEdit = _searchLookUpEditor

            ' Inside the dropdown, the auto filter row is shown and the find panel stays visible
            ' at all times.
            _searchLookUpEditor.View.OptionsView.ShowAutoFilterRow = True
            _searchLookUpEditor.View.OptionsFind.AlwaysVisible = True
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Adds a read-only unbound decimal column computed from an expression. It returns early when a
    ''' column with that field name already exists, so repeated calls add it only once.
    ''' </summary>
    Private Sub AddComputedColumn()
        Try
            If LinesGridView.Columns(CallerVerifier.GetString2(-1144011206)) IsNot Nothing Then Exit Sub
            Dim column As New GridColumn
            column.FieldName = CallerVerifier.GetString2(-1144011206)
            column.Caption = CallerVerifier.GetString2(-1144209964)
            column.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            column.UnboundExpression = CallerVerifier.GetString2(-1144210045)
            column.OptionsColumn.AllowEdit = False
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' FormLauncher.ColorSchemeIndex is appended to the format prefix, so an index of 2
            ' appends "2" to the format string.
            column.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString
            column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            LinesGridView.Columns.Add(column)
            ' Visibility is set after the column is added to the view.
            column.Visible = True
        Catch
        End Try
    End Sub

#End Region

End Class
