' Loads and sets up a master-detail data-entry form. On Load it checks feature permissions and
' reads the record, master and detail table schemas. It then configures masks, labels and
' visibility, and either prepares a new record or loads an existing one by id. LoadRecord fills
' the bound controls from the database, then refreshes two grids whose data, column layout, lookup
' editors and widths are rebuilt on every refresh. The shared _currentId is embedded in every
' query, so it must be set before RefreshGrids or UpdateRecordCounts run. ApplyReadOnlyMode runs
' last on Load to disable editing buttons.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataEntryForm5
    Inherits XtraForm

    ''' <summary>
    ''' True when the form creates a record rather than edits one; on Load it chooses between
    ''' ResetRecordIds and LoadRecord, and ApplyModeVisibility uses it to hide EighthBarButton and
    ''' the secondary bar.
    ''' </summary>
    Private IsNewRecord As Boolean
    ''' <summary>
    ''' Column list built once on Load from RecordData.Fields and passed to FillControlsFromReader
    ''' on every record load.
    ''' </summary>
    Private ColumnListText As String
    ''' <summary>
    ''' One slot per bound control, sized on Load after BoundControls is collected; LoadRecord reads
    ''' the current row into it and then copies it into the controls.
    ''' </summary>
    Private FieldValues As List(Of String)
    ''' <summary>
    ''' When set, Load places the form 30 pixels right of and 30 pixels below the owner form's
    ''' top-left corner, after saved bounds are restored.
    ''' </summary>
    Private HasOwner As Boolean
    ''' <summary>
    ''' True only while LoadRecord copies FieldValues into the controls and snapshots three texts,
    ''' so change handlers can tell loading apart from user edits.
    ''' </summary>
    Private IsLoadingValues As Boolean
    ''' <summary>
    ''' SQL text last built by LoadMasterGrid from ListCommand and ListParameters.
    ''' </summary>
    Private ListSql As String
    ''' <summary>
    ''' Reseeded by ResetRecordIds to exactly one entry, either the current id or a fixed
    ''' placeholder string.
    ''' </summary>
    Private MasterIdValues As List(Of String)
    ''' <summary>
    ''' Set when either permission check on Load fails, just before the form is closed.
    ''' </summary>
    Private IsAccessDenied As Boolean

    ''' <summary>
    ''' Steps run in a fixed order. Permissions come first, and the three schemas are read before
    ''' any list is sized from them. KeyFields, _columnNames and FieldValues are sized only after
    ''' LoadFormValues, just before LoadRecord needs FieldValues. Any exception becomes a 10-second
    ''' alert. The Finally block always clears the sub-menu links, translates the form and restores
    ''' the arrow cursor, including after the early exit on a missing schema.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Denial of the first feature-3 permission closes the splash screen, shows a message
            ' containing the number 3 and the support text, and closes the form.
            If (MainMenuHelper.IsFeatureAllowed(3, CallerVerifier.GetString2(-1144247508)) = False) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 3 & CallerVerifier.GetString2(-1144108132) & AppHelper.SupportText, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.IsAccessDenied = True
                Me.Close()
            End If
            ' A second feature-3 permission only hides the add button for an existing record, but
            ' blocks the form with the same message when a new record would be created.
            If (MainMenuHelper.IsFeatureAllowed(3, CallerVerifier.GetString2(-1144247524)) = False) Then
                Me.AddBarButton.Visibility = BarItemVisibility.Never
                If (Me.IsNewRecord = True) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 3 & CallerVerifier.GetString2(-1144108132) & AppHelper.SupportText, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Me.IsAccessDenied = True
                    Me.Close()
                End If
            End If
            Me.ApplyRestrictions()
            Me.Cursor = Cursors.WaitCursor
            ' The tabs are toggled only when SentinelValue equals this constant; otherwise they
            ' keep their designer state. Both tabs follow the same test on the first character of
            ' FormLauncher.CodeChars.
            If (MainMenuHelper.SentinelValue = 784512) Then
                If (CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506)) Then
                    Me.HistoryTab.Enabled = True
                Else
                    Me.HistoryTab.Enabled = False
                End If
                If (CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506)) Then
                    Me.SummaryTab.Enabled = True
                Else
                    Me.SummaryTab.Enabled = False
                End If
            End If
            ' Fields being Nothing means the schema could not be read; LoadFailed is set and the
            ' form closes before any control is collected.
            Me.RecordData = DataAccess2.GetTableSchema(Me.RecordKey)
            If (Me.RecordData.Fields Is Nothing) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.LoadFailed = True
                Me.Close()
                Exit Sub
            End If
            Me.SourceName = CallerVerifier.GetString2(-1144101327)
            ' The number of controls collected here later fixes the size of KeyFields,
            ' _columnNames and FieldValues.
            Me.BoundControls = GridHelper.CollectFormControls(Me, Me.RecordData)
            ServiceRegistry.SetDataEntryForm5(Me)
            Me.MasterData = DataAccess2.GetTableSchema(Me.MasterKey)
            ' Four master columns each get a layout value; ConfigureGridColumns later sizes the
            ' same column keys to 120, 150, 120 and 80.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), Me.MasterData)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), Me.MasterData)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144246849), Me.MasterData)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), Me.MasterData)
            Me.MasterFieldList.Clear()
            Me.MasterFieldList.Add(CallerVerifier.GetString2(-1144246894))
            ' Both name arrays hold one blank string per master schema field.
            Me.MasterFieldNames = DataAccess.CreateBlankStrings(Me.MasterData.Fields.Count)
            Me.MasterKeyNames = DataAccess.CreateBlankStrings(Me.MasterData.Fields.Count)
            Me.DetailData = DataAccess2.GetTableSchema(Me.DetailKey)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144246930), CallerVerifier.GetString2(-1144246940), Me.DetailData)
            Me.DetailFieldList.Clear()
            Me.DetailFieldList.Add(CallerVerifier.GetString2(-1144246969))
            Me.DetailFieldNames = DataAccess.CreateBlankStrings(Me.DetailData.Fields.Count)
            Me.DetailKeyNames = DataAccess.CreateBlankStrings(Me.DetailData.Fields.Count)
            ' Restores the saved window bounds, passing 1060 by 580 as the size arguments.
            FormLauncher.RestoreFormBounds(Me, CShort(1060), CShort(580))
            If (Me.HasOwner) Then
                Me.Left = Me._ownerForm.Left + 30
                Me.Top = Me._ownerForm.Top + 30
            End If
            ' Most edits get 4 and 4. ThirdTextEdit and GetTextField3 take DiscountPrecision as
            ' the second argument, and TextInput6 gets 1 and 1.
            GridHelper.ApplyNumericMask(Me.SeventhTextEdit, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.CodeBox, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.SixthTextEdit, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.NameBox, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.DateBox, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.AmountBox, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.NinthTextEdit, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.TenthTextEdit, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.EleventhTextEdit, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.RemarkBox, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.NoteBox, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.TextInput4, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.TextInput3, CByte(4), CByte(4))
            GridHelper.ApplyNumericMask(Me.ThirdTextEdit, CByte(4), FormLauncher.DiscountPrecision)
            GridHelper.ApplyNumericMask(Me.GetTextField3, CByte(4), FormLauncher.DiscountPrecision)
            GridHelper.ApplyNumericMask(Me.TextInput6, CByte(1), CByte(1))
            ' MainTextEdit gets a regular-expression mask made of a fixed prefix plus a pattern
            ' from settings. If the trimmed setting is empty, CredentialToken is used instead. If
            ' that is empty too, the mask is left as designed.
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144246947), String.Empty).ToString().Trim() <> String.Empty) Then
                Me.MainTextEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144246947), String.Empty).ToString().Trim()
                Me.MainTextEdit.Properties.Mask.MaskType = MaskType.Regular
            Else
                If (MainMenuHelper.CredentialToken.Length > 0) Then
                    Me.MainTextEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) & MainMenuHelper.CredentialToken
                    Me.MainTextEdit.Properties.Mask.MaskType = MaskType.Regular
                End If
            End If
            ' An empty project code hides the lookup field; an empty project name hides
            ' GetTextField1.
            Me.GetCaptionLabel5.Text = FormLauncher.ProjectCode
            If (Me.GetCaptionLabel5.Text.Length = 0) Then
                Me.GetLookUpField3.Visible = False
            End If
            Me.GetCaptionLabel6.Text = FormLauncher.ProjectName
            If (Me.GetCaptionLabel6.Text.Length = 0) Then
                Me.GetTextField1.Visible = False
            End If
            ' Pending ids are read only when the third character of CodeChars matches the same
            ' flag string used for the tabs.
            If (CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506)) Then
                Me.PendingIds = DataAccess.ReadIntList(CallerVerifier.GetString2(-1144247007))
            End If
            ' Controls are initialized and cleared before stored values are loaded into them.
            Me.InitializeControls()
            Me.ResetForm()
            Me.ApplyModeVisibility()
            Me.LoadFormValues()
            Me.KeyFields = DataAccess.CreateBlankStrings(Me.BoundControls.Count)
            Me._columnNames = DataAccess.CreateBlankStrings(Me.BoundControls.Count)
            Me.FieldValues = DataAccess.CreateBlankStrings(Me.BoundControls.Count)
            Me.ColumnListText = SqlClauseBuilder.BuildArrayValueList(Me.RecordKey, Me.RecordData.Fields, True)
            ' The checkbox is restored from settings with True as default; when unchecked,
            ' UpdateRecordCounts shows captions without counts.
            Me.ShowCountsCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144247033), True))
            ' Both branches give FifthBarButton the same caption. A new record gets a fixed title
            ' and seeded id lists, while an existing one is read by _currentId.
            If (Me.IsNewRecord = True) Then
                Me.Text = CallerVerifier.GetString2(-1144246534)
                Me.FifthBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                Me.ResetRecordIds()
            Else
                Me.FifthBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                Me.LoadRecord(Me._currentId)
            End If
            Me.ApplyReadOnlyMode()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144246587) & ex.Message.ToString(), 10000)
        Finally
            Me.GetBarSubMenu4.ClearLinks()
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Disables the action buttons when a data import sync is active or the transfer access mode
    ''' equals 2. Any exception is swallowed so Load always continues.
    ''' </summary>
    Private Sub ApplyReadOnlyMode()
        Try
            If (DataImportHelper.IsSyncActive() Or WinScpTransfer.DefaultSettings.AccessMode = 2) Then
                Me.BrowseButton.Enabled = False
                Me.ConfirmButton.Enabled = False
                Me.CancelButton.Enabled = False
                Me.FirstButton.Enabled = False
                Me.SecondButton.Enabled = False
                Me.SixthButton.Enabled = False
                Me.FifthButton.Enabled = False
                Me.CommandButton3.Enabled = False
                Me.GetActionButton3.Enabled = False
                Me.FirstButton.Enabled = False
                Me.SeventhButton.Enabled = False
                Me.EighthButton.Enabled = False
                Me.GetActionButton4.Enabled = False
                Me.CommandButton2.Enabled = False
                Me.CommandButton1.Enabled = False
                Me.GetActionButton6.Enabled = False
                Me.NinthButton.Enabled = False
                Me.TenthButton.Enabled = False
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each list always ends with exactly one entry. For example, _currentId 42 gives "42" in both;
    ''' zero or a negative id gives the placeholder in both.
    ''' </summary>
    Private Sub ResetRecordIds()
        Me.MasterIdValues.Clear()
        Me.RecordCountValues.Clear()
        If (Me._currentId > 0) Then
            Me.MasterIdValues.Add(CStr(Me._currentId))
            Me.RecordCountValues.Add(CStr(Me._currentId))
        Else
            Me.MasterIdValues.Add(CallerVerifier.GetString2(-1144246573))
            Me.RecordCountValues.Add(CallerVerifier.GetString2(-1144246573))
        End If
    End Sub

    ''' <summary>
    ''' Sets the id, clears the form, reseeds the id lists, reads the row into FieldValues, and
    ''' copies it into BoundControls. The form caption is then built from MainTextEdit and
    ''' SecondTextEdit. The Finally block always refreshes both status icons, recalculates totals
    ''' and clears _isDirty, so even a failed read leaves the form marked unmodified.
    ''' </summary>
    Private Sub LoadRecord(ByVal recordId As Integer)
        Try
            Me.IsInitializing = False
            Me.IsPendingReload = True
            Me._currentId = recordId
            Me.ResetForm()
            Me.ResetRecordIds()
            DataAccess2.FillControlsFromReader(Me.FieldValues, Me.ColumnListText, Me.SourceName, CInt(Me._currentId.ToString()), String.Empty, CShort(10), Me.BoundControls)
            Me.IsLoadingValues = True
            GridHelper.FillControlValues(0, Me, Me.BoundControls, Me.FieldValues)
            ' Snapshots the title, reference and note texts exactly as loaded, while
            ' IsLoadingValues is still true.
            Me.SavedNameText = Me.TitleBox.Text
            Me.SavedCodeText = Me.ReferenceBox.Text
            Me.SavedNoteText = Me._textEdit13.Text
            Me.IsLoadingValues = False
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144246616)) & Me.MainTextEdit.Text & CallerVerifier.GetString2(-1144120496) & Me.SecondTextEdit.Text
            ' Passing True skips UpdateRecordCounts, so a record load leaves the count captions as
            ' they were.
            Me.RefreshGrids(True)
            ' Row status is updated only when a grid view was supplied to the form.
            If (Me._gridView IsNot Nothing) Then
                Me.UpdateRowStatus()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            Me.UpdateFirstStatusIcon()
            Me.UpdateSecondStatusIcon()
            Me.RecalculateTotals()
            Me.GetBarSubMenu4.ClearLinks()
            Me._isDirty = False
        End Try
    End Sub

    ''' <summary>
    ''' Without a grid view, the count caption gets a fixed suffix and the position caption gets
    ''' fixed text. Otherwise RowCount is formatted into the caption, and the position is
    ''' FocusedRowHandle plus one, so handle 0 shows "1".
    ''' </summary>
    Private Sub UpdateRowStatus()
        Try
            If (Me._gridView Is Nothing) Then
                Me.SecondStaticItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                Me.FirstStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                Me.SecondStaticItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), Me._gridView.RowCount)
                Me.FirstStaticItem.Caption = (Me._gridView.FocusedRowHandle + 1).ToString()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the master query by joining a fixed command with parameter text that embeds
    ''' _currentId, and binds the resulting table to ItemsGrid. On an exception the row labels are
    ''' already cleared, but the previous data source stays.
    ''' </summary>
    Private Sub LoadMasterGrid()
        Try
            Me.MasterRowLabels.Clear()
            Me.ListCommand = CallerVerifier.GetString2(-1144246651)
            Me.ListParameters = CallerVerifier.GetString2(-1144246698) & Me._currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            Me.ListSql = DataAccess.JoinNonEmpty(Me.ListCommand, Me.ListParameters, String.Empty)
            Me.ItemsGrid.DataSource = DataAccess2.FillDataTable(Me.ListSql, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as LoadMasterGrid, for the detail query and SummaryGrid, sharing the same closing
    ''' text and table name argument.
    ''' </summary>
    Private Sub LoadDetailGrid()
        Try
            Me.DetailRowLabels.Clear()
            Me.DetailCommand = CallerVerifier.GetString2(-1144246746)
            Me.DetailParameters = CallerVerifier.GetString2(-1144246758) & Me._currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            Me.DetailSql = DataAccess.JoinNonEmpty(Me.DetailCommand, Me.DetailParameters, String.Empty)
            Me.SummaryGrid.DataSource = DataAccess2.FillDataTable(Me.DetailSql, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Data is bound first, so the columns exist when the layout, editors and widths are applied by
    ''' name. skipCounts True leaves the count captions untouched. Any exception stops the remaining
    ''' steps silently.
    ''' </summary>
    Private Sub RefreshGrids(ByVal skipCounts As Boolean)
        Try
            If (Me._currentId.ToString().Length > 0) Then
                Me.LoadMasterGrid()
                Me.LoadDetailGrid()
                GridHelper.ApplyColumnLayout(Me.ItemsView, Me.MasterData, Me.MasterColumnNames)
                GridHelper.ApplyColumnLayout(Me.SummaryView, Me.DetailData, Me.DetailColumnNames)
                Me.BindGridEditors()
                Me.ConfigureGridColumns()
                If (skipCounts = False) Then
                    Me.UpdateRecordCounts()
                End If
            Else
                Me.ItemsGrid.DataSource = Nothing
                Me.SummaryGrid.DataSource = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The id column is pinned left and hidden in both views. Columns are looked up by name, so a
    ''' missing column raises an exception that skips every later setting here.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        Try
            Me.ItemsView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            Me.ItemsView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.ItemsView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 120
            Me.ItemsView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 150
            Me.ItemsView.Columns(CallerVerifier.GetString2(-1144233979)).Width = 120
            Me.ItemsView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 80
            Me.SummaryView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            Me.SummaryView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.SummaryView.Columns(CallerVerifier.GetString2(-1144246930)).Width = 200
            GridHelper.MakeColumnHeaderBold(Me.ItemsView, CallerVerifier.GetString2(-1144124964))
            GridHelper.MakeColumnHeaderBold(Me.ItemsView, CallerVerifier.GetString2(-1144126548))
            GridHelper.MakeColumnHeaderBold(Me.SummaryView, CallerVerifier.GetString2(-1144246930))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each repository's Tag holds the text its items are loaded from. The plain lookup feeds the
    ''' third master column; the search lookup feeds the detail column, using the same value field
    ''' and the detail display field.
    ''' </summary>
    Private Sub BindGridEditors()
        Try
            Me._lookUpRepository.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            GridHelper.BindRepositoryLookUpFromFile(Me._lookUpRepository, CStr(Me._lookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, CByte(14))
            Me.ItemsGrid.RepositoryItems.Add(Me._lookUpRepository)
            Me.ItemsView.Columns(CallerVerifier.GetString2(-1144233979)).ColumnEdit = Me._lookUpRepository
            Me._searchRepository.Tag = CallerVerifier.GetString2(-1144246514) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(Me._searchRepository, Me._searchRepository.View, CStr(Me._searchRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True)
            Me.SummaryGrid.RepositoryItems.Add(Me._searchRepository)
            Me.SummaryView.Columns(CallerVerifier.GetString2(-1144246930)).ColumnEdit = Me._searchRepository
            ' Gives the search popup a filter row and a find panel that stays visible.
            Me._searchRepository.View.OptionsView.ShowAutoFilterRow = True
            Me._searchRepository.View.OptionsFind.AlwaysVisible = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Captions are first reset to plain translated labels, so an unchecked box shows them without
    ''' counts. Otherwise four queries, each embedding _currentId, are run through the shared
    ''' DataAccess.ControlTypeName. The first count goes to two captions, the second to two, and the
    ''' third and fourth to one each.
    ''' </summary>
    Private Sub UpdateRecordCounts()
        Try
            Me.EighthBarButtonItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144024232))
            Me.PrintButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144024268))
            Me.SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023861))
            Me.ExportButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023878))
            Me.GetBarButton4.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181))
            Me.GetBarButton8.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023130))
            If (Me.ShowCountsCheck.Checked = False) Then
                Exit Sub
            End If
            ' Example: a count of 5 appends the fixed opening text, "5" and the closing text to
            ' the label.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144245568) & Me._currentId.ToString() & CallerVerifier.GetString2(-1144245696)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Me.EighthBarButtonItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144024232)) & CallerVerifier.GetString2(-1144066716) + count.ToString() & CallerVerifier.GetString2(-1144100262)
            Me.PrintButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144024268)) & CallerVerifier.GetString2(-1144066716) + count.ToString() & CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144245666) & Me._currentId.ToString() & CallerVerifier.GetString2(-1144245696)
            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Me.SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023861)) & CallerVerifier.GetString2(-1144066716) + count.ToString() & CallerVerifier.GetString2(-1144100262)
            Me.ExportButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023878)) & CallerVerifier.GetString2(-1144066716) + count.ToString() & CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144245291) & Me._currentId.ToString() & CallerVerifier.GetString2(-1144245359)
            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Me.GetBarButton4.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) & CallerVerifier.GetString2(-1144066716) + count.ToString() & CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144245404) & Me._currentId.ToString() & CallerVerifier.GetString2(-1144100262)
            count = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Me.GetBarButton8.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023130)) & CallerVerifier.GetString2(-1144066716) + count.ToString() & CallerVerifier.GetString2(-1144100262)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Navigation is hidden only when both MainGrid and _gridView are Nothing; if either exists, it
    ''' is shown.
    ''' </summary>
    Private Sub ApplyModeVisibility()
        Try
            Me.EighthBarButton.Visibility = If(Not Me.IsNewRecord, BarItemVisibility.Always, BarItemVisibility.Never)
            Me.SecondaryBar.Visible = Not Me.IsNewRecord
            If (Me.MainGrid Is Nothing And Me._gridView Is Nothing) Then
                Me.SetNavigationVisible(False)
            Else
                Me.SetNavigationVisible(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the four navigation buttons and both position/count status items together, so
    ''' they never disagree.
    ''' </summary>
    Private Sub SetNavigationVisible(ByVal visible As Boolean)
        Me.FirstBarButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.SecondBarButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.ThirdBarButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.FourthBarButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.FirstStaticItem.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        Me.SecondStaticItem.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub
End Class
