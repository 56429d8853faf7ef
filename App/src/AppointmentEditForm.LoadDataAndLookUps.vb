' Fills this form's editors and main grid. On Load, RefreshEditors checks a feature permission and
' binds the owner, period and type lookups. It reads visibility flags and defaults either from an
' XML settings file or from ServiceRegistry.GetComponent76, copies the scheduler selection, and
' then binds or hides each optional lookup by its flag. It ends by calling InitializeData, which
' registers column layouts, builds _query, fills the grid through LoadDataSource, applies the
' layout, adds footer sums and gives grid columns their editors in ConfigureLookUps. Every lookup
' keeps its query text in Tag, which the GridHelper bind call reads back, so Tag is always set
' before binding.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports DevExpress.Utils

Partial Public NotInheritable Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Parsed with AppHelper.ParseIntOrNull from the settings file, or copied from
    ''' ServiceRegistry.GetComponent76, in RefreshEditors.
    ''' </summary>
    Private _settingNumber As Integer
    ''' <summary>
    ''' RefreshEditors reads this on its first run, so it must hold its value before the form is
    ''' loaded.
    ''' </summary>
    Private _useSettingsFile As Boolean
    ''' <summary>
    ''' Text for NoteLabel; when the settings file has no note element, it keeps its earlier value,
    ''' which is Nothing on a first load.
    ''' </summary>
    Private _noteText As String
    ''' <summary>
    ''' Each _show flag decides in RefreshEditors whether its lookup is bound or hidden along with a
    ''' paired label (and a button for customer and product); a flag left at its default False hides
    ''' them.
    ''' </summary>
    Private _showCustomer As Boolean
    Private _showProduct As Boolean
    Private _showStatus As Boolean
    Private _showCategory As Boolean
    Private _showRegion As Boolean
    Private _showSupplier As Boolean
    ''' <summary>
    ''' Bound from file in ConfigureLookUps, added to MainGrid.RepositoryItems and set as the editor
    ''' of one MainGridView column.
    ''' </summary>
    Private _itemEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Bound in ConfigureLookUps with the same source and value field as OwnerLookup, so the grid
    ''' column and the header lookup offer the same values.
    ''' </summary>
    Private _ownerEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' InitializeData appends one key field per run without clearing the list, so after n runs it
    ''' holds that key n times.
    ''' </summary>
    Private _keyFields As List(Of String)
    ''' <summary>
    ''' The three parts are joined by DataAccess.JoinNonEmpty into _query, which is the text
    ''' LoadDataSource runs.
    ''' </summary>
    Private _queryStart As String
    Private _query As String
    Private _queryMiddle As String
    Private _queryEnd As String
    ''' <summary>
    ''' Created in InitializeData with one blank string per entry in _fieldNames, matching
    ''' _filterValues index for index.
    ''' </summary>
    Private _previousValues As List(Of String)

    ''' <summary>
    ''' Runs on Load. InitializeData also attaches it to the customer editor's CloseUp, so every
    ''' step here can run more than once per form.
    ''' </summary>
    Private Sub RefreshEditors(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 93 gate: when it is not allowed, the splash is closed so the message can be
            ' seen, an error naming the feature number and AppHelper.AppInfo is shown, and Close
            ' is requested.
            If Not MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(93) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' 1064 and 600 are the width and height handed to RestoreFormBounds alongside the
            ' form.
            FormLauncher.RestoreFormBounds(Me, 1064, 600)

            ' BindLookUpFromFile takes the query back out of Tag with CStr, so Tag has to be
            ' assigned first; 12 is the last argument for every header lookup, while grid
            ' repository editors use 14.
            OwnerLookup.Tag = CallerVerifier.GetString2(-1144215619)
            GridHelper.BindLookUpFromFile(OwnerLookup, CStr(OwnerLookup.Tag), CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144215754), String.Empty, False, 12)

            PeriodLookup.Tag = CallerVerifier.GetString2(-1144215783)
            GridHelper.BindLookUpFromFile(PeriodLookup, CStr(PeriodLookup.Tag), CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144058722), String.Empty, False, 12)

            ' The query is a prefix, a FormatLabelText part and a suffix; _categoryEdit in
            ' ConfigureLookUps reuses the same prefix and label part with a different suffix.
            TypeLookup.Tag = CallerVerifier.GetString2(-1144215446) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144215063), String.Empty, False) & CallerVerifier.GetString2(-1144215047)
            GridHelper.BindLookUpFromFile(TypeLookup, CStr(TypeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144215076), String.Empty, False, 12)
            ' True takes the visibility flags, note, setting number and default owner and staff
            ' from an XML file. False takes them from the scheduler-side object in
            ' ServiceRegistry.GetComponent76.
            If _useSettingsFile Then
                Dim doc As XDocument
                ' The settings path comes from the registry store and is an empty string when no
                ' value is stored.
                Dim settingsPath As String = CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144215133), String.Empty))
                ' When the file is missing, the splash is closed, an error with the path is shown
                ' and the user is asked for a file; if that gives back an empty string, the Length
                ' check below skips the whole block and every flag keeps its earlier value.
                If Not File.Exists(settingsPath) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), settingsPath), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    settingsPath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
                End If
                If settingsPath.Length > 0 Then
                    ' XDocument.Load throws on an unreadable file or malformed XML; the outer
                    ' Catch then shows a timed alert and everything after it, InitializeData
                    ' included, is skipped.
                    doc = XDocument.Load(settingsPath)
                    Dim root As XElement
                    root = doc.Root
                    ' This read is not wrapped: if the element is absent, Element returns Nothing
                    ' and reading Value throws, which ends loading through the outer Catch.
                    _settingNumber = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144215119)).Value)
                    Try
                        ' Each flag has its own Try, so a missing element or a value Boolean.Parse
                        ' rejects leaves only that flag unchanged while the rest still load.
                        _showCustomer = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215140)).Value)
                    Catch

                    End Try
                    Try
                        _showRegion = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215194)).Value)
                    Catch

                    End Try
                    Try
                        _showStatus = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215229)).Value)
                    Catch

                    End Try
                    Try
                        _showProduct = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215254)).Value)
                    Catch

                    End Try
                    Try
                        _showSupplier = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215235)).Value)
                    Catch

                    End Try
                    Try
                        _showCategory = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144215295)).Value)
                    Catch

                    End Try

                    Try
                        _noteText = root.Element(CallerVerifier.GetString2(-1144214806)).Value
                    Catch

                    End Try
                    _settingNumber = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144215119)).Value)
                    ' NoteLabel takes whatever _noteText holds now, including a value kept from an
                    ' earlier run when the note element was missing.
                    Me.NoteLabel.Text = _noteText
                    Try
                        ' The parsed owner id replaces the value left by the binding above; a
                        ' failed read leaves that value in place.
                        Me.OwnerLookup.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144217318)).Value)
                    Catch

                    End Try
                    Try
                        Me.PeriodLookup.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144013860)).Value)
                    Catch

                    End Try

                End If
            Else
                ' Each read goes through ServiceRegistry.GetComponent76 anew. These are the defaults
                ' used when no settings file is in play.
                Me.NoteLabel.Text = ServiceRegistry.GetComponent76.NoteText
                ' Every property is read through a fresh ServiceRegistry.GetComponent76 call, so
                ' all of them come from whatever object it returns at this moment.
                _settingNumber = ServiceRegistry.GetComponent76.SettingNumber
                _showCustomer = ServiceRegistry.GetComponent76.ShowCustomer
                _showProduct = ServiceRegistry.GetComponent76.ShowProduct
                _showStatus = ServiceRegistry.GetComponent76.ShowStatus
                _showCategory = ServiceRegistry.GetComponent76.ShowCategory
                _showRegion = ServiceRegistry.GetComponent76.ShowRegion
                _showSupplier = ServiceRegistry.GetComponent76.ShowSupplier
                ' Only ids above zero are applied; 0 or a negative id keeps OwnerLookup's current
                ' EditValue, and StaffId follows the same rule for PeriodLookup.
                If ServiceRegistry.GetComponent76.OwnerId > 0 Then
                    Me.OwnerLookup.EditValue = ServiceRegistry.GetComponent76.OwnerId
                End If
                If ServiceRegistry.GetComponent76.StaffId > 0 Then
                    Me.PeriodLookup.EditValue = ServiceRegistry.GetComponent76.StaffId
                End If
            End If

            Try
                ' Date, time and type editors are filled from the scheduler's selected interval
                ' and resource; if any of these reads throws, the empty Catch skips the remaining
                ' assignments and loading goes on.
                Me.EndDateEdit.DateTime = ServiceRegistry.GetComponent76.Scheduler.SelectedInterval.Start
                Me.EndTimeEdit.Time = ServiceRegistry.GetComponent76.Scheduler.SelectedInterval.Start
                Me.StartDateEdit.DateTime = ServiceRegistry.GetComponent76.Scheduler.SelectedInterval.End
                Me.StartTimeEdit.Time = ServiceRegistry.GetComponent76.Scheduler.SelectedInterval.End
                Me.TypeLookup.EditValue = ServiceRegistry.GetComponent76.Scheduler.SelectedResource.Id
            Catch
            End Try

            ' When shown, the customer lookup is bound from the database and gets an auto-filter
            ' row; when hidden, TitleLabel and SearchButton are hidden with it.
            If _showCustomer Then
                Me.CustomerLookup.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
                GridHelper.BindSearchLookUpFromDatabase(Me.CustomerLookup, Me.CustomerLookup.Properties.View, CStr(Me.CustomerLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
                Me.CustomerLookup.Properties.View.OptionsView.ShowAutoFilterRow = True
            Else
                Me.CustomerLookup.Visible = False
                Me.TitleLabel.Visible = False
                Me.SearchButton.Visible = False
            End If
            If _showProduct Then
                ' The query puts DataAccess.DefaultBackgroundPath between fixed parts six times;
                ' SupplierLookup builds its Tag the same way with different parts and the same
                ' ending.
                Me.ProductLookup.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144214641) _
                    & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)
                GridHelper.BindSearchLookUpFromDatabase(Me.ProductLookup, Me.ProductLookup.Properties.View, CStr(Me.ProductLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144213896), True, True)
                Me.ProductLookup.Properties.View.OptionsView.ShowAutoFilterRow = True
            Else
                Me.ProductLookup.Visible = False
                Me.DateLabel.Visible = False
                Me.PrintButton.Visible = False
            End If
            ' Status and category use BindLookUpFromFile rather than the search-lookup binding, so
            ' no auto-filter row is set for them.
            If _showStatus Then
                Me.StatusLookup.Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144213609)
                GridHelper.BindLookUpFromFile(Me.StatusLookup, CStr(Me.StatusLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 12)
            Else
                Me.StatusLookup.Visible = False
                Me.SupplierLabel.Visible = False
            End If
            ' Hiding category also hides NoteLabel, even though NoteLabel.Text was filled above.
            If _showCategory Then
                Me.CategoryLookup.Tag = CallerVerifier.GetString2(-1144213715) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213312), String.Empty, False) & CallerVerifier.GetString2(-1144213292)
                GridHelper.BindLookUpFromFile(Me.CategoryLookup, CStr(Me.CategoryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            Else
                Me.CategoryLookup.Visible = False
                Me.NoteLabel.Visible = False
            End If
            ' Region is bound like customer, with the same label argument and the same last string
            ' argument before the two True flags.
            If _showRegion Then
                Me.RegionLookup.Tag = CallerVerifier.GetString2(-1144213367) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144242279)
                GridHelper.BindSearchLookUpFromDatabase(Me.RegionLookup, Me.RegionLookup.Properties.View, CStr(Me.RegionLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), CallerVerifier.GetString2(-1144215015), True, True)
                Me.RegionLookup.Properties.View.OptionsView.ShowAutoFilterRow = True
            Else
                Me.RegionLookup.Visible = False
                Me.RegionLabel.Visible = False
            End If
            ' Supplier binding mirrors ProductLookup's apart from the query text and value field.
            If _showSupplier Then
                Me.SupplierLookup.Tag = CallerVerifier.GetString2(-1144212994) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                    CallerVerifier.GetString2(-1144213105) _
                    & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144212234), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)
                GridHelper.BindSearchLookUpFromDatabase(Me.SupplierLookup, Me.SupplierLookup.Properties.View, CStr(Me.SupplierLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144212263), True, True)
                Me.SupplierLookup.Properties.View.OptionsView.ShowAutoFilterRow = True
            Else
                Me.SupplierLookup.Visible = False
                Me.TimeLabel.Visible = False
            End If
            ' Reached only when no earlier step threw, so a failed settings load or flag read
            ' leaves the grid unset.
            InitializeData()
        Catch ex As Exception
            ' Any failure is shown as a timed alert lasting 10000 ms instead of a modal message
            ' box.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally runs on success and failure alike, so every run of RefreshEditors, including
            ' those from a close-up, clears the actions menu and re-translates the form.
            Me.ActionsMenu.ClearLinks()
            TranslationModule.TranslateForm(Me, Me.ToolbarManager, Nothing)
        End Try
    End Sub
    Private Sub InitializeData()
        Try
            ' RefreshEditors runs this again on each close-up, so the handler is detached before
            ' it is attached, and one close-up reloads once.
            RemoveHandler Me._customerEditor.CloseUp, AddressOf RefreshEditors
            AddHandler Me._customerEditor.CloseUp, AddressOf RefreshEditors
            ' When the schema has no Fields, an error is shown and Close is requested.
            _columnLists = DataAccess2.GetTableSchema(CallerVerifier.GetString2(-1144212402))
            If _columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Each call records a layout value for one field in _columnLists, which
            ' ApplyColumnLayout later applies to MainGridView; several of these field names are
            ' also used for column editors and footer sums, so renaming one means changing every
            ' use.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144212439), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212035), CallerVerifier.GetString2(-1144212093), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212110), CallerVerifier.GetString2(-1144212155), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212218), CallerVerifier.GetString2(-1144211734), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211745), CallerVerifier.GetString2(-1144211808), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211865), CallerVerifier.GetString2(-1144211850), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211935), CallerVerifier.GetString2(-1144211915), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144211470), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _columnLists)
            ' _captions is cleared before its single caption is added, so reruns do not stack
            ' captions.
            _captions.Clear()
            _captions.Add(CallerVerifier.GetString2(-1144211546))
            _keyFields.Add(CallerVerifier.GetString2(-1144246573))
            _queryStart = CallerVerifier.GetString2(-1144211574)
            _queryMiddle = CallerVerifier.GetString2(-1144210985)
            _queryEnd = CallerVerifier.GetString2(-1144101327)
            ' _query is rebuilt on each run from the three parts just assigned.
            _query = DataAccess.JoinNonEmpty(_queryStart, _queryMiddle, _queryEnd)
            LoadDataSource()
            ' Layout is applied only after LoadDataSource has set the data source, so the grid has
            ' its columns to lay out.
            GridHelper.ApplyColumnLayout(MainGridView, _columnLists, _fieldNames)
            ' Sizing from _fieldNames.Count after the layout is applied gives one blank filter
            ' entry and one blank previous value per field name.
            _filterValues = DataAccess.CreateBlankStrings(_fieldNames.Count)
            _previousValues = DataAccess.CreateBlankStrings(_fieldNames.Count)
            ' Footer sums go on four columns, each with an empty format string and 2 as the last
            ' argument.
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144010416), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144122903), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144110079), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144113078), String.Empty, 2)
            ' ConfigureLookUps finds columns with MainGridView.Columns(name); a missing column
            ' throws into its empty Catch and skips the editors after it, so it runs once the data
            ' source and layout are in place.
            ConfigureLookUps()
            ConfigureGridColumns(MainGridView)
            ' ForceInitialize makes the grid build its view now rather than on first display.
            MainGrid.ForceInitialize()
        Catch ex As Exception
            ' Here errors go to a modal message box, unlike the timed alert in RefreshEditors.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, CallerVerifier.GetString2(-1144101147))
        End Try
    End Sub
    Private Sub LoadDataSource()
        Try
            ' The wait form stays up while the query runs; Finally closes it even when
            ' FillDataTable throws, and the empty Catch then leaves the previous DataSource in
            ' place.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            MainGrid.DataSource = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ConfigureLookUps()
        Try
            ' The item editor's query follows the prefix, label and suffix pattern; 14 is the last
            ' argument for each grid repository editor.
            _itemEditor.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            GridHelper.BindRepositoryLookUpFromFile(_itemEditor, CStr(_itemEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            ' Each repository item is added to MainGrid.RepositoryItems before it is set as a
            ' column's ColumnEdit.
            MainGrid.RepositoryItems.Add(_itemEditor)
            MainGridView.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = Me._itemEditor

            ' The customer editor's query includes MainMenuHelper.DatabaseProvider, so its text
            ' changes with the provider.
            _customerEditor.Tag = CallerVerifier.GetString2(-1144211040) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1144210716) _
                       & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            ' Bound from a query with an empty third string; this is the editor whose CloseUp
            ' InitializeData ties to RefreshEditors.
            GridHelper.BindSearchLookUpFromQuery(_customerEditor, Me._customerEditor.View, CStr(_customerEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
            MainGrid.RepositoryItems.Add(_customerEditor)
            MainGridView.Columns(CallerVerifier.GetString2(-1144212385)).ColumnEdit = _customerEditor

            ' The customer popup gets an auto-filter row and a find panel that stays visible.
            Me._customerEditor.View.OptionsView.ShowAutoFilterRow = True
            Me._customerEditor.View.OptionsFind.AlwaysVisible = True

            _ownerEditor.Tag = CallerVerifier.GetString2(-1144210569) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144202415), String.Empty, False) & CallerVerifier.GetString2(-1144210194)
            GridHelper.BindRepositoryLookUpFromFile(_ownerEditor, CStr(_ownerEditor.Tag), CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144215754),
                    String.Empty, False, 14)
            MainGrid.RepositoryItems.Add(_ownerEditor)
            MainGridView.Columns(CallerVerifier.GetString2(-1144215754)).ColumnEdit = Me._ownerEditor

            _regionEditor.Tag = CallerVerifier.GetString2(-1144210215) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144210360), String.Empty, False) & CallerVerifier.GetString2(-1144210343)
            ' Uses the same source and value field as PeriodLookup in RefreshEditors.
            GridHelper.BindRepositoryLookUpFromFile(_regionEditor, CStr(_regionEditor.Tag), CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144058722),
                    String.Empty, False, 14)
            MainGrid.RepositoryItems.Add(_regionEditor)
            MainGridView.Columns(CallerVerifier.GetString2(-1144058722)).ColumnEdit = Me._regionEditor

            _categoryEdit.Tag = CallerVerifier.GetString2(-1144215446) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144215063), String.Empty, False) & CallerVerifier.GetString2(-1144210424)
            ' Uses the same source and value field as TypeLookup in RefreshEditors.
            GridHelper.BindRepositoryLookUpFromFile(_categoryEdit, CStr(_categoryEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144215076),
                    String.Empty, False, 14)
            MainGrid.RepositoryItems.Add(_categoryEdit)
            MainGridView.Columns(CallerVerifier.GetString2(-1144215076)).ColumnEdit = Me._categoryEdit

            _statusEditor.Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144209945)
            ' Uses the same label part and value field as StatusLookup, with its own query suffix.
            GridHelper.BindRepositoryLookUpFromFile(_statusEditor, CStr(_statusEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696),
                    String.Empty, False, 14)
            MainGrid.RepositoryItems.Add(_statusEditor)
            MainGridView.Columns(CallerVerifier.GetString2(-1144213696)).ColumnEdit = Me._statusEditor
        Catch

        End Try
    End Sub
    Private Sub AddComputedColumn()
        Try
            ' Leaves at once when the column already exists, so repeated calls add it only once.
            If MainGridView.Columns(CallerVerifier.GetString2(-1144011206)) IsNot Nothing Then Exit Sub
            Dim column As GridColumn = New GridColumn
            column.FieldName = CallerVerifier.GetString2(-1144011206)
            column.Caption = CallerVerifier.GetString2(-1144209964)
            ' A read-only unbound Decimal column whose values come from UnboundExpression rather
            ' than from the data source.
            column.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            column.UnboundExpression = CallerVerifier.GetString2(-1144210045)
            column.OptionsColumn.AllowEdit = False
            column.DisplayFormat.FormatType = FormatType.Numeric
            ' The format string is a fixed prefix followed by FormLauncher.ColorSchemeIndex as
            ' text.
            column.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString()
            column.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            ' Visible index 13 places the column by position among the visible columns; any
            ' failure in this method is swallowed by the empty Catch.
            column.VisibleIndex = 13
            MainGridView.Columns.Add(column)
        Catch
        End Try
    End Sub
End Class
