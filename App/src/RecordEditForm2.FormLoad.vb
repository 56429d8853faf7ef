' Loads one record and its detail rows into a DevExpress edit form. The load handler checks
' feature access, reads the header and detail schemas, and stores detail column layout values. It
' then applies amount masks and the window position, and reads one configuration row through
' either a SQL Server or an OLE DB reader, chosen by DataAccess.IsDirty. SelectRecord clears the
' per-record state, reads item pairs with LoadItems, fills the bound controls, rebuilds the detail
' grid with BindDetails and refreshes balances with LoadRates. RecalculateTotals derives the
' footer amounts from detail grid column sums. DataAccess.ControlTypeName is shared and is
' rewritten as the query text before each read.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Column list built from the header schema during load and passed to FillControlsFromReader
    ''' each time a record is selected.
    ''' </summary>
    Dim _columnList As String
    ''' <summary>
    ''' Sized during load to one blank string per control in _bindingControls.
    ''' </summary>
    Dim _editedValues As List(Of String)
    Dim _initialValues As List(Of String)
    ''' <summary>
    ''' Receives the values read for the current record, which FillControlValues then pushes into
    ''' the bound controls.
    ''' </summary>
    Dim _controlValues As List(Of String)
    ''' <summary>
    ''' When True, or when _additionalInfo is non-empty, the form is moved 30 pixels right and down
    ''' from its stored position.
    ''' </summary>
    Dim _isChildWindow As Boolean
    ''' <summary>
    ''' Reset to False at the end of every SelectRecord, whether or not the load succeeded.
    ''' </summary>
    Dim _isEdited As Boolean
    ''' <summary>
    ''' When set, SelectRecord refreshes the row counters. UpdateCounters shows a placeholder
    ''' caption while it is Nothing.
    ''' </summary>
    Dim _activeView As GridView
    ''' <summary>
    ''' Name of the detail schema read during load, so it must be assigned before the Load event
    ''' fires.
    ''' </summary>
    Dim _detailTableName As String
    ''' <summary>
    ''' Detail schema. Its field count sizes _originalValues and _changedValues, and it holds the
    ''' layout values that BindDetails applies to _gridView2.
    ''' </summary>
    Dim _detailColumns As ProcessingState.ColumnLists
    Dim _originalValues As List(Of String)
    ''' <summary>
    ''' Set just before Close is called when a feature check fails.
    ''' </summary>
    Dim _closeRequested As Boolean

    ''' <summary>
    ''' Also handles FormClosing, KeyDown and FormClosed, so the whole sequence runs for each of
    ''' those events. Any exception becomes a 10-second alert. The Finally block always translates
    ''' the form, restores the arrow cursor and focuses FirstLookUp.
    ''' </summary>
    Private Sub LoadRecord(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load, Me.FormClosing, Me.KeyDown, Me.FormClosed
        Try
            ' If the first check fails, the splash form is closed, an error naming feature 7 and
            ' AppHelper.AppInfo is shown, and Close is requested.
            If Not MainMenuHelper.IsFeatureAllowed(7, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 7 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closeRequested = True
                Close()
            End If

            ' A failed second check always hides SeventhButton. It shows the same error and closes
            ' the form only when the form is also locked.
            If Not MainMenuHelper.IsFeatureAllowed(7, CallerVerifier.GetString2(-1144247524)) Then
                SeventhButton.Visibility = BarItemVisibility.Never
                If _isLocked = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 7 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _closeRequested = True
                    Close()
                End If
            End If
            Cursor = Cursors.WaitCursor
            ' The group row colour comes from a colour name stored in settings; the second
            ' argument is the fallback when no value is stored.
            _gridView2.Appearance.GroupRow.ForeColor = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517730), CallerVerifier.GetString2(-1144517786))))
            AddHandler _searchLookUpItem.CloseUp, AddressOf OnFilterCloseUp
            ' LoadItems fills these per record by appending, so they start empty.
            _selectedIds.Clear()
            _amounts.Clear()
            ' Header schema for the table named by _formTitle. If it has no Fields, the user is
            ' told, _flag4 is set and Close is requested.
            _currentRecord = DataAccess2.GetTableSchema(Me._formTitle)

            If _currentRecord.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                _flag4 = True
                Close()
            End If
            _activeFilter = CallerVerifier.GetString2(-1144101327)
            ' Controls matched to the header schema fields. Their count later sizes
            ' _initialValues, _editedValues and _controlValues.
            _bindingControls = GridHelper.CollectFormControls(Me, _currentRecord)
            FormLauncher.ApplyParentColors(SecondTextEdit)
            FormLauncher.ApplyParentColors(FirstTextEdit)
            ServiceRegistry.SetRecordEditForm2(Me)
            _detailColumns = DataAccess2.GetTableSchema(_detailTableName)
            ' Each call stores a layout value for one detail column in _detailColumns.
            ' ApplyColumnLayout in BindDetails applies them to _gridView2 later.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144315611), CallerVerifier.GetString2(-1144212439), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143362181), CallerVerifier.GetString2(-1142749396), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143362161), CallerVerifier.GetString2(-1142749431), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143362093), CallerVerifier.GetString2(-1142749418), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212035), CallerVerifier.GetString2(-1144795576), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212110), CallerVerifier.GetString2(-1142462952), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144211470), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746504), CallerVerifier.GetString2(-1144746550), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _detailColumns)
            ' _columnTypes is reset to a single entry between the layout calls.
            _columnTypes.Clear()
            _columnTypes.Add(CallerVerifier.GetString2(-1144746660))
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144229648), CallerVerifier.GetString2(-1144229390), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143016827), CallerVerifier.GetString2(-1143016814), _detailColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144397672), CallerVerifier.GetString2(-1143016770), _detailColumns)
            ' Auto column width for the detail grid comes from settings and defaults to False.
            _gridView2.OptionsView.ColumnAutoWidth = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517526), False))
            ' One blank string per detail field, so both lists line up with _detailColumns.Fields
            ' by index.
            _originalValues = DataAccess.CreateBlankStrings(_detailColumns.Fields.Count)
            _changedValues = DataAccess.CreateBlankStrings(_detailColumns.Fields.Count)
            ' Restores the saved bounds, with 1020 by 760 passed as the size.
            FormLauncher.RestoreFormBounds(Me, 1020, 760)

            ' Uses Or, so both sides are evaluated and _additionalInfo must not be Nothing. With
            ' no stored value the default 200 applies, so Left and Top both become 230.
            If _isChildWindow Or _additionalInfo.Length > 0 Then
                Left = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143278705) & MyBase.Name & CallerVerifier.GetString2(-1144186444), 200) + 30
                Top = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143278705) & MyBase.Name & CallerVerifier.GetString2(-1144186460), 200) + 30
            End If
            ' All seven amount editors get the same mask prefix followed by
            ' FormLauncher.ColorSchemeIndex. RecalculateTotals rounds to that same digit count, so
            ' shown precision matches computed precision; with an index of 2, sums are rounded to
            ' 2 decimals.
            SixthTextBox.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            _calc1.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            ThirdTextBox.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            FifthTextBox.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            FourthTextBox.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            EighthTextEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            OperatingCostTextEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            ' Query text for the configuration row, assembled into the shared ControlTypeName with
            ' BuildQualifiedPath supplying the qualified names.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143668596), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142748941) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142080575), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142748968) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142080073), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142748999) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142040962), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142749031) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142041045), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142749061) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142041024), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142749113) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142040934), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142749150)

            ' Both branches read the same columns and apply the same rules; a change to one has to
            ' be made in the other as well.
            If DataAccess.IsDirty Then
                Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                ' Only the first row is used.
                If reader.HasRows Then
                    reader.Read()
                    ' A missing column or failed conversion stops the remaining reads and shows an
                    ' alert. Settings already applied stay in effect.
                    Try
                        _autoSave = reader(CallerVerifier.GetString2(-1142748674))
                        _publicFlag1 = reader(CallerVerifier.GetString2(-1142748735))
                        _number5 = reader(CallerVerifier.GetString2(-1142748759))
                        ExtraFieldEdit.Visible = reader(CallerVerifier.GetString2(-1142748745))
                        quinaryLabel.Text = reader(CallerVerifier.GetString2(-1143667916))
                        quaternaryLabel.Text = reader(CallerVerifier.GetString2(-1143667938))
                        ' tertiaryLookUp is hidden only when both labels are empty. If only
                        ' quinaryLabel is empty, just quaternaryLookUp is hidden.
                        If quinaryLabel.Text.Length = 0 Then
                            quaternaryLookUp.Visible = False
                            If quaternaryLabel.Text.Length = 0 Then
                                tertiaryLookUp.Visible = False
                            End If
                        End If
                        ' ControlTypeName is reused to hold a value from the row: a non-empty
                        ' value becomes the tab caption, and an empty one hides the tab page.
                        DataAccess.ControlTypeName = reader(CallerVerifier.GetString2(-1142748822))
                        If DataAccess.ControlTypeName.Length > 0 Then
                            SecondTabPage2.Text = DataAccess.ControlTypeName
                        Else
                            SecondTabPage2.PageVisible = False
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142748813) & ex.Message.ToString, 10000)
                    End Try
                End If
                reader.Close()
            Else
                Dim reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    reader.Read()
                    Try
                        _autoSave = reader(CallerVerifier.GetString2(-1142748674))
                        _publicFlag1 = reader(CallerVerifier.GetString2(-1142748735))
                        _number5 = reader(CallerVerifier.GetString2(-1142748759))
                        ExtraFieldEdit.Visible = reader(CallerVerifier.GetString2(-1142748745))
                        quinaryLabel.Text = reader(CallerVerifier.GetString2(-1143667916))
                        quaternaryLabel.Text = reader(CallerVerifier.GetString2(-1143667938))
                        If quinaryLabel.Text.Length = 0 Then
                            quaternaryLookUp.Visible = False
                            If quaternaryLabel.Text.Length = 0 Then
                                tertiaryLookUp.Visible = False
                            End If
                        End If
                        DataAccess.ControlTypeName = reader(CallerVerifier.GetString2(-1142748822))
                        If DataAccess.ControlTypeName.Length > 0 Then
                            SecondTabPage2.Text = DataAccess.ControlTypeName
                        Else
                            SecondTabPage2.PageVisible = False
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142748813) & ex.Message.ToString, 10000)
                    End Try
                End If
                reader.Close()
            End If
            ConfigureControls()
            ClearInputs()
            UpdateBarVisibility()
            ' These lists are sized to the bound controls only after ConfigureControls and
            ' ClearInputs, and before SelectRecord fills them.
            _initialValues = DataAccess.CreateBlankStrings(_bindingControls.Count)
            _editedValues = DataAccess.CreateBlankStrings(_bindingControls.Count)
            _controlValues = DataAccess.CreateBlankStrings(_bindingControls.Count)
            _columnList = SqlClauseBuilder.BuildArrayValueList(_formTitle, _currentRecord.Fields, True)

            ' Both menu items are toggled only when the sentinel matches, following the first code
            ' character. Otherwise they keep their current state.
            If MainMenuHelper.SentinelValue = 784512 Then
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                    FirstMenuItem.Enabled = True
                    ToolbarSubMenu.Enabled = True
                Else
                    FirstMenuItem.Enabled = False
                    ToolbarSubMenu.Enabled = False
                End If
            End If
            ' A locked form selects record 0, with no parameter id, and then calls the
            ' parameterless LoadRecord. Otherwise the record in _recordId is selected. The caption
            ' is the same in both branches.
            If _isLocked = True Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142748855))
                FifthButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                SelectRecord(0)
                LoadRecord()
            Else
                FifthButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                SelectRecord(_recordId)
            End If
            ' Runs after the record and its details are loaded.
            PrepareForm()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, _barManager, Nothing)
            Cursor = Cursors.Arrow
            FirstLookUp.Select()
        End Try
    End Sub
    ''' <summary>
    ''' Reads rows for _recordId and appends column 0 to _selectedIds and column 1 to _amounts, so
    ''' both lists stay aligned by index. Errors are swallowed, which can leave the lists partly
    ''' filled. Callers must clear the lists first, as SelectRecord does, or rows pile up.
    ''' </summary>
    Private Sub LoadItems()
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142748878) & _recordId.ToString & CallerVerifier.GetString2(-1144253922)
            If DataAccess.IsDirty Then
                Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    Do While reader.Read()
                        _selectedIds.Add(reader(0))
                        _amounts.Add(reader(1))
                    Loop
                End If
                reader.Close()
            Else
                Dim reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If reader.HasRows Then
                    Do While reader.Read()
                        _selectedIds.Add(reader(0))
                        _amounts.Add(reader(1))
                    Loop
                End If
                reader.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here. Inputs and lists are cleared, and _recordId is set before LoadItems
    ''' because its query uses that field. For an id of 0 or less, a fixed string goes into
    ''' _parameters instead of the id.
    ''' </summary>
    Private Sub SelectRecord(ByVal recordId As Integer)
        Try
            ClearInputs()
            _parameters.Clear()
            _selectedIds.Clear()
            _amounts.Clear()
            _recordId = recordId
            LoadItems()
            If recordId > 0 Then
                _parameters.Add(recordId)
            Else
                _parameters.Add(CallerVerifier.GetString2(-1144246573))
            End If
            Text = CallerVerifier.GetString2(-1142748502) & _recordId.ToString & CallerVerifier.GetString2(-1144100262)
            ' Fills _controlValues with the current record's values, using _columnList and
            ' _activeFilter.
            DataAccess2.FillControlsFromReader(_controlValues, _columnList, _activeFilter, CInt(_recordId.ToString), String.Empty, 10, Nothing)
            ' Kept True while values are pushed into controls, so change handlers can tell loading
            ' from user edits. RecalculateTotals skips the EighthTextEdit update while it is set.
            IsLoading = True
            GridHelper.FillControlValues(0, Me, _bindingControls, _controlValues)
            ' OriginalId keeps the FirstLookUp value only when the lookup validates and the id is
            ' positive. It is 0 for record 0, for example.
            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) And recordId > 0 Then
                OriginalId = FirstLookUp.EditValue
            Else
                OriginalId = 0
            End If
            IsLoading = False
            ' True skips OnSourceValueChanged. The detail grid is rebuilt from what LoadGrid
            ' reads.
            BindDetails(True)
            If _activeView IsNot Nothing Then
                UpdateCounters()
            End If
        Catch ex As Exception
        Finally
            ' Runs even when loading fails, so the edit flag and IsLoading are always reset and
            ' balances and captions are refreshed.
            _isEdited = False
            IsLoading = False
            LoadRates()
            UpdateColumnCaptions()
        End Try
    End Sub
    ''' <summary>
    ''' For a positive id, balance, credit and debit come from ReportExporter; otherwise all three
    ''' are 0. An error leaves the earlier values in place, but RecalculateTotals2 runs in every
    ''' case.
    ''' </summary>
    Private Sub LoadRates()
        Try
            If _recordId > 0 Then
                _amount8 = ReportExporter.CalculateBalance(_recordId)
                _amount9 = ReportExporter.CalculateCredit(_recordId)
                _amount10 = ReportExporter.CalculateDebit(_recordId)
            Else
                _amount8 = 0
                _amount9 = 0
                _amount10 = 0
            End If
        Catch ex As Exception
        Finally
            RecalculateTotals2()
        End Try
    End Sub
    ''' <summary>
    ''' Shows the row count and the 1-based focused row; a FocusedRowHandle of 4 shows 5. Failures
    ''' are ignored.
    ''' </summary>
    Private Sub UpdateCounters()
        Try
            If _activeView Is Nothing Then
                StatusItemThree.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                RowIndexStatusItem.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                StatusItemThree.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), _activeView.RowCount)
                RowIndexStatusItem.Caption = (_activeView.FocusedRowHandle + 1).ToString
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The wait form stays up for the whole rebuild and is closed in Finally, even when a step
    ''' throws.
    ''' </summary>
    Private Sub BindDetails(ByVal skipRefresh As Boolean)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142748519)) & CallerVerifier.GetString2(-1144066716) & _recordId.ToString & CallerVerifier.GetString2(-1144100262)

            If _recordId.ToString.Length > 0 Then
                If Not skipRefresh Then
                    OnSourceValueChanged(Nothing, Nothing)
                End If
                ' The lookup texts are resolved before the grid reload.
                UpdateSearchText()
                LoadGrid()
                GridHelper.ApplyColumnLayout(_gridView2, _detailColumns, _columnNames)
                ConfigureLookUpColumns()
                ConfigureGridView(_gridView2)
                ' The totals sum grid columns, so they must run after LoadGrid and the
                ' column layout. _amount6 and _amount7 then capture the freshly computed values.
                RecalculateTotals()
                UpdateCaptions()
                ' Captured only after RecalculateTotals, so they hold the totals of the freshly
                ' loaded grid.
                _amount6 = InvoiceTotalEdit.EditValue
                _amount7 = SixthTextEdit.EditValue
                ' Syncs the group selection with the row focused after the rebuild.
                RefreshGroupSelection(_gridView2.FocusedRowHandle)
            Else
                ' Clearing the data source and the shared detail table leaves an empty grid.
                _gridControl.DataSource = Nothing
                TableLoader.DetailTable.Rows.Clear()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves a text for each of FirstTextEdit and SecondTextEdit with a scalar query and writes
    ''' it to FifthTextEdit and FourthTextEdit. An empty source, or one equal to the fixed value,
    ''' clears its target. Any failure leaves the targets as they were.
    ''' </summary>
    Private Sub UpdateSearchText()
        Try
            If FirstTextEdit.Text = CallerVerifier.GetString2(-1144099316) Or FirstTextEdit.Text.Length = 0 Then
                FifthTextEdit.Text = String.Empty
            Else
                ' Single quotes are doubled for the SQL literal, so ab'c is sent as ab''c.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143943933) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142748556) & FirstTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144100262)
                FifthTextEdit.Text = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            End If

            If SecondTextEdit.Text = CallerVerifier.GetString2(-1144099316) Or SecondTextEdit.Text.Length = 0 Then
                FourthTextEdit.Text = String.Empty
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143943933) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030458) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144029953) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142748556) & SecondTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144100262)
                FourthTextEdit.Text = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Totals come from rounded column sums of _gridView2. If the sums are 100 and 10 and the other
    ''' amount is 5, ThirdTextBox is 100 - 10 + 5 = 95. A fourth sum of 19 then makes FourthTextBox
    ''' 95 + 19 = 114. Both results are rounded to ColorSchemeIndex digits, away from zero.
    ''' </summary>
    Public Sub RecalculateTotals()
        Try
            SixthTextBox.EditValue = GridHelper.SumGridColumnRounded(_gridView2, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True)
            _calc1.EditValue = GridHelper.SumGridColumnRounded(_gridView2, CallerVerifier.GetString2(-1144122903), String.Empty, String.Empty, True)
            Dim otherAmount As Decimal = GridHelper.SumGridColumnRounded(_gridView2, CallerVerifier.GetString2(-1143014818), String.Empty, String.Empty, True)
            ThirdTextBox.EditValue = Math.Round((SixthTextBox.EditValue - _calc1.EditValue) + otherAmount, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            FifthTextBox.EditValue = GridHelper.SumGridColumnRounded(_gridView2, CallerVerifier.GetString2(-1144110079), String.Empty, String.Empty, True)
            FourthTextBox.EditValue = Math.Round(((SixthTextBox.EditValue - _calc1.EditValue) + otherAmount) + FifthTextBox.EditValue, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            ' The VAT total is summed on its own and takes no part in the derived amounts.
            VatTotalEdit.EditValue = GridHelper.SumGridColumnRounded(_gridView2, CallerVerifier.GetString2(-1144126548), String.Empty, String.Empty, True)
            RecalculateTotals2()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString, 10000)
        End Try
        ' This is a separate Try, so a failure in the sums does not block it, and it does not hide
        ' errors from them. Outside loading, with a non-zero ActiveState and a valid
        ' SecondLookUp2, EighthTextEdit takes FourthTextBox rounded to 2 decimals, so 114.005
        ' becomes 114.01.
        Try
            If Not IsLoading Then
                If ActiveState <> 0 And GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) Then
                    EighthTextEdit.EditValue = Math.Round(FourthTextBox.EditValue, 2, MidpointRounding.AwayFromZero)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
