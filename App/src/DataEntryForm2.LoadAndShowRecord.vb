' Loads one record into a data-entry form with a main grid and a second grid, and shows counts and
' last-edit details for it. FormLoad checks feature permissions, loads the table schemas for the
' form and both grids, and prepares the arrays and filter text that the reader fill needs. It then
' either only builds the linked ids (ForceSync) or calls ShowRecord. ShowRecord fills the controls
' and calls RefreshData, which reloads both grids with the rows where CLIENT_NUM equals _recordId,
' applies layouts, lookups and widths, rebinds the record lookup and loads the last-edit fields.
' Every query reads the shared _recordId, so it must be set before any reload.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars

Partial Public NotInheritable Class DataEntryForm2
    Inherits XtraForm

#Region "Global Variables"
    ''' <summary>
    ''' Key column name that ShowRecord passes to the reader fill; FormLoad sets it to "MANF_NUM"
    ''' before any record is shown.
    ''' </summary>
    Private _keyFieldName As String
    ''' <summary>
    ''' Read only in UpdateVisibility, where it and _gridView both being Nothing hides the bar
    ''' items.
    ''' </summary>
    Private _grid As GridControl
    ''' <summary>
    ''' BindLookupEditors fills this and sets it as the editor of the main grid's QTY_PER column on
    ''' every refresh.
    ''' </summary>
    Public LookUpRepository1 As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Editor of the main grid's MANF_CUST_NUM_SOURCE column, bound in BindLookupEditors.
    ''' </summary>
    Public LookUpRepository2 As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Editor of the main grid's MANF_SOURCE_END_DATE column; it uses the same com_op_unit query as
    ''' LookUpRepository2.
    ''' </summary>
    Public LookUpRepository3 As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Query text for the second grid, built in LoadSummaryData by joining ChildKeyColumn with
    ''' _childCondition.
    ''' </summary>
    Private _childQuery As String
    ''' <summary>
    ''' WHERE clause for the second grid, rebuilt from _recordId on each load.
    ''' </summary>
    Private _childCondition As String
#End Region
#Region "Initialize"
    ''' <summary>
    ''' Initial form variables and pass to form controls
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The whole load runs in one Try, and any exception shows its message as a timed alert.
        ' The Finally always clears bjl_ctl_format's links, translates the form and restores the
        ' arrow cursor, including after one of the Close calls below.
        Try
            ' make sure that this user is allowed to view this form
            If Not MainMenuHelper.IsFeatureAllowed(2, CallerVerifier.GetString2(-1144247508)) Then
                ' The splash screen is closed first so that the error box is not shown alongside
                ' it.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(2) + ". You may close this window." + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closeConfirmed = True
                Close()
            End If
            ' Lacking this second feature only hides ButtonItem7, unless ForceSync is set; then it
            ' also shows the same error and closes.
            If Not MainMenuHelper.IsFeatureAllowed(2, CallerVerifier.GetString2(-1144247524)) Then
                ButtonItem7.Visibility = BarItemVisibility.Never
                If ForceSync Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(2) + ". You may close this window." + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _closeConfirmed = True
                    Close()
                End If
            End If
            Me.Cursor = Cursors.WaitCursor
            ' load the field layout for this form
            ParameterList = DataAccess2.GetTableSchema(_formKey)
            ' With no field layout for _formKey, the form reports an error, marks SaveCompleted
            ' and closes.
            If ParameterList.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                SaveCompleted = True
                Close()
            End If
            ' collect the controls of this form for the layout
            _keyFieldName = "MANF_NUM"
            ' Needs ParameterList from the line above, because the collected controls follow that
            ' field layout; _controls later sizes the key arrays and drives the fill in
            ' ShowRecord.
            _controls = GridHelper.CollectFormControls(Me, ParameterList)
            ServiceRegistry.SetDataEntryForm2(Me)
            FormLauncher.RestoreFormBounds(Me, 855, 500)
            ' The Find button's enabled state simply mirrors FormLauncher.IsDirty.
            FindButton.Enabled = FormLauncher.IsDirty
            ' load the data model of the main grid
            MainTableDescriptor = DataAccess2.GetTableSchema(TableName)
            ' Each call pairs a main-grid column with a second field name in MainTableDescriptor;
            ' several columns are paired with ENTITY_NUM, and the same column names get fixed
            ' widths in ConfigureGridColumns.
            GridHelper.SetColumnLayoutValue("SERIAL_NUM", "ASN_NUM", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("PARENT_ASN", "CLIENT_NUM", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("QTY_PER", "ENTITY_NUM", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("FORMULA", "QTY_PER", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("SOURCE_END_DATE", "ENTITY_NUM", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("TRANS_NUM", "ENTITY_NUM", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("QTY_UNIT", "ISSUED_NUM", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("DELIVERY_ID", "QTY_UNIT", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("MANF_CUST_NUM_SOURCE", "COMPONENTS_NUM", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("MANF_SOURCE_END_DATE", "MANF_EFF_END_DATE", MainTableDescriptor)
            GridHelper.SetColumnLayoutValue("SERIAL_NUM_MANF", "SERIAL_NUM", MainTableDescriptor)
            ' The main grid's parameter list is reset to the single name ENTITY_NUM each load, so
            ' repeated loads do not add duplicates.
            MainParameterNames.Clear()
            MainParameterNames.Add("ENTITY_NUM")
            ' The value buffer and update keys are sized from MainTableDescriptor's field count,
            ' one blank string per field.
            MainValueBuffer = DataAccess.CreateBlankStrings(MainTableDescriptor.Fields.Count)
            MainUpdateKeys = DataAccess.CreateBlankStrings(MainTableDescriptor.Fields.Count)
            ' load the data model of the second grid
            ChildTableDescriptor = DataAccess2.GetTableSchema(ChildTableName)
            GridHelper.SetColumnLayoutValue("ENTITY_NUM_MANF_OP", "MANF_OPER", ChildTableDescriptor)
            ChildParameterNames.Clear()
            ChildParameterNames.Add("ENTITY_NUM")
            ChildValueBuffer = DataAccess.CreateBlankStrings(ChildTableDescriptor.Fields.Count)
            ChildUpdateKeys = DataAccess.CreateBlankStrings(ChildTableDescriptor.Fields.Count)
            ' Place form on desktop
            If _hasParentOffset Then
                ' The form is offset 30 pixels from its owner; an owner at Left 100, Top 50 places
                ' it at 130, 80.
                Left = _ownerForm.Left + 30
                Top = _ownerForm.Top + 30
            End If
            ' set edit masks from the saved settings
            If DataAccess.SettingsKey.GetValue("EDIT_MASKUP", String.Empty) <> String.Empty Then
                TextEdit4.Properties.Mask.EditMask = "n" & DataAccess.SettingsKey.GetValue("EDIT_MASKUP", String.Empty)
                TextEdit4.Properties.Mask.MaskType = MaskType.Numeric
            Else
                If MainMenuHelper.HostName.Length > 0 Then
                    TextEdit4.Properties.Mask.EditMask = "n" + MainMenuHelper.HostName
                    TextEdit4.Properties.Mask.MaskType = MaskType.Numeric
                End If
            End If
            ' The quantity mask follows the same rule, using EDIT_MASKQTY and then PortNumber as
            ' the fallback.
            If DataAccess.SettingsKey.GetValue("EDIT_MASKQTY", String.Empty) <> String.Empty Then
                ab_ctl_quantity.Properties.Mask.EditMask = "n" & DataAccess.SettingsKey.GetValue("EDIT_MASKQTY", String.Empty)
                ab_ctl_quantity.Properties.Mask.MaskType = MaskType.Numeric
            Else
                If MainMenuHelper.PortNumber.Length > 0 Then
                    ab_ctl_quantity.Properties.Mask.EditMask = "n" + MainMenuHelper.PortNumber
                    ab_ctl_quantity.Properties.Mask.MaskType = MaskType.Numeric
                End If
            End If
            ' set default picture
            pb_ctl_photo.Text = DataAccess2.GetStringByLookup("PHOTO")
            If pb_ctl_photo.Text.Length = 0 Then pn_ctl_photo.Visible = False
            ' set default document
            db_ctl_manf_doc.Text = DataAccess2.GetStringByLookup("MANF_DOC")
            If db_ctl_manf_doc.Text.Length = 0 Then pn_ctl_manf_doc.Visible = False
            ' set default spec sheet
            sb_ctl_spec_sheet.Text = DataAccess2.GetStringByLookup("SPEC_DOC")
            If sb_ctl_spec_sheet.Text.Length = 0 Then pn_ctl_spec_sheet.Visible = False
            ' These four setup calls run before the key arrays below are created and before any
            ' record is shown.
            ApplyEditorTags()
            ResetInputs()
            UpdateVisibility()
            LoadDefaults()
            ' fill in controls in form
            KeyFieldNames = DataAccess.CreateBlankStrings(_controls.Count)
            _keyList = DataAccess.CreateBlankStrings(_controls.Count)
            KeyFieldValues = DataAccess.CreateBlankStrings(_controls.Count)
            ' _filterText must exist before ShowRecord, which passes it to the reader fill.
            _filterText = SqlClauseBuilder.BuildArrayValueList(_formKey, ParameterList.Fields, True)
            ' The history setting defaults to True when unsaved; when checked, UpdateCaptions adds
            ' the linked-item counts.
            ce_ctl_showhistory.Checked = CBool(DataAccess.SettingsKey.GetValue("ASN_HISTORY", True))
            ' In ForceSync mode the form gets a fixed title and only the linked ids are built, so
            ' no record is loaded; otherwise ShowRecord loads _recordId.
            If ForceSync Then
                Text = TranslationModule.Translate("Fertiliser Manufacturing Order")
                ButtonItem5.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                BuildCountItems()
            Else
                ButtonItem5.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                ' set default field values
                ShowRecord(_recordId)
            End If
            ' Runs after either branch, so restrictions apply to whatever the branch filled in.
            DisableRestrictedControls()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading failed, so the form is still translated and the cursor reset.
            bjl_ctl_format.ClearLinks()
            TranslationModule.TranslateForm(Me, _barManager, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region
#Region "Sub Routines"
    ''' <summary>
    ''' Set linked header ids
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BuildCountItems()

        ' clear and fill in linked ids
        MainTypeNames.Clear()
        ' Both lists are cleared and then get exactly one entry each. A positive id is added as
        ' text (42 becomes "42"); zero or a negative id adds a fixed string instead.
        ChildTypeNames.Clear()

        If _recordId > 0 Then
            MainTypeNames.Add(CStr(_recordId))
            ChildTypeNames.Add(CStr(_recordId))
        Else
            MainTypeNames.Add(CallerVerifier.GetString2(-1144246573))
            ChildTypeNames.Add(CallerVerifier.GetString2(-1144246573))
        End If

    End Sub
    ''' <summary>
    ''' Load the given record into the form controls and refresh the grids
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowRecord(ByVal recordId As Integer)
        ' Any exception here is caught without a message, and the Finally still runs.
        Try
            ' The id is stored first because BuildCountItems, RefreshData and every query after it
            ' read _recordId, not the parameter.
            _recordId = recordId
            ' The inputs are cleared before filling, so fields the new record lacks do not keep
            ' the previous record's values.
            ResetInputs()

            ' reset linked to parent ids
            BuildCountItems()

            ' put data from db into default controls
            DataAccess2.FillControlsFromReader(KeyFieldValues, _filterText, _keyFieldName, CInt(_recordId.ToString), String.Empty, 10, _controls)

            ' fill in controls with default values
            GridHelper.FillControlValues(0, Me, _controls, KeyFieldValues)

            ' The title uses TextEdit4 and dte_ctl_doc_date, so it must be built after the
            ' controls are filled.
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471)) + "" + TextEdit4.Text + " on " + dte_ctl_doc_date.Text

            ' refresh grids
            RefreshData(True)

            ' "Is Nothing = False" means a view exists; only then are the row count and position
            ' captions refreshed.
            If _gridView Is Nothing = False Then UpdateGridCaptions()

        Catch ex As Exception
        Finally
            ' Resetting _isDirty in the Finally means a freshly loaded or failed load starts as
            ' unmodified.
            bjl_ctl_format.ClearLinks()
            _isDirty = False
        End Try
    End Sub
    ''' <summary>
    ''' Update number of rows and the selected row in bar manager
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateGridCaptions()
        ' Any exception leaves the captions as they were, without a message.
        Try
            ' if null then clear caption
            If _gridView Is Nothing Then
                ' With no view, the count caption gets its translated text without a number, and
                ' the position caption is emptied.
                StatusItem3.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + ""
                StatusItem2.Caption = ""
            Else
                ' show updated caption for bar manager
                StatusItem3.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + "", _gridView.RowCount)
                ' FocusedRowHandle is zero-based, so a focus on handle 0 shows "1".
                StatusItem2.Caption = (_gridView.FocusedRowHandle + 1).ToString
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fill the main grid with the data of this record
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadListData()
        ' Deleted keys are cleared because the main grid is reloaded from the database below.
        Try
            ' clear value lists
            MainDeletedKeys.Clear()

            ' For record 42 the condition is "WHERE CLIENT_NUM = 42", which JoinNonEmpty joins
            ' with the table name before the main grid is filled.
            ParentTableName = "CLIENT_NUM_ENV"
            _exportFolder = "WHERE CLIENT_NUM = " + _recordId.ToString + ""
            _groupKey = DataAccess.JoinNonEmpty(ParentTableName, _exportFolder, String.Empty)
            _mainGrid.DataSource = DataAccess2.FillDataTable(_groupKey, "CLIENT_NAME")

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error checking long description. " + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fill the second grid with the data of this record
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSummaryData()
        ' Mirrors LoadListData for the second grid, using its own deleted-key list and query
        ' fields.
        Try
            ' clear value lists
            DeletedKeys.Clear()

            ChildKeyColumn = "CLIENT_NUM_ENV"
            _childCondition = "WHERE CLIENT_NUM = " + _recordId.ToString + ""
            _childQuery = DataAccess.JoinNonEmpty(ChildKeyColumn, _childCondition, String.Empty)
            _historyGrid.DataSource = DataAccess2.FillDataTable(_childQuery, "CLIENT_NAME")

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error checking long description. " + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fill in grid with existing child data stored in database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshData(ByVal skipCaptions As Boolean)
        ' Failures from the loads or the formatting steps below are reported in one alert.
        Try

            ' Both grids load before the layouts are applied. ConfigureGridColumns then runs after
            ' ApplyColumnLayout, so its fixed widths override what a user-modified layout
            ' restored.
            If _recordId.ToString.Length > 0 Then
                LoadListData()
                LoadSummaryData()

                ' apply the column layout of both grids
                GridHelper.ApplyColumnLayout(_mainGridView, MainTableDescriptor, MainFieldList)
                GridHelper.ApplyColumnLayout(_historyGridView, ChildTableDescriptor, ChildFieldList)

                ' set grid formatting correct
                BindLookupEditors()
                ConfigureGridColumns()
                UpdateNameStatusIcon()

                ' ShowRecord passes True, so loading a record skips the count captions.
                If skipCaptions = False Then
                    UpdateCaptions()
                End If
            Else
                _mainGrid.DataSource = Nothing
                _historyGrid.DataSource = Nothing
            End If

            ' Runs on both branches. UpdateFilterTag rebinds ec_ctl_created_by, and
            ' LoadDetailFields then validates it and reads its EditValue, so this order must stay.
            UpdateFilterTag()

            LoadDetailFields()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error filling child grids. " + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Grab and display last edit information of the record
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadDetailFields()
        Try
            ' Loads only when the lookup validates and the id is positive, otherwise the search
            ' fields are cleared. "And" evaluates both sides, and the query is kept in the shared
            ' DataAccess.ControlTypeName, which UpdateCaptions also overwrites.
            If GridHelper.ValidateLookUpEdit(ec_ctl_created_by, String.Empty, False, False) And _recordId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142038663) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142038692), CallerVerifier.GetString2(-1144100244)) +
                    CallerVerifier.GetString2(-1144489928) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142038721), CallerVerifier.GetString2(-1144100244)) +
                    CallerVerifier.GetString2(-1142104987) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142038757), CallerVerifier.GetString2(-1144100244)) +
                    CallerVerifier.GetString2(-1142104995) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) +
                    CallerVerifier.GetString2(-1144489835) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) +
                    CallerVerifier.GetString2(-1142054661) + _recordId.ToString + " AND Asn_detail.ent_id = " & ec_ctl_created_by.EditValue & ""
                ' grab db data
                If DataAccess.IsDirty Then
                    ' using sql server
                    Dim da As System.Data.SqlClient.SqlDataReader
                    ' DataAccess.IsDirty picks this SqlClient reader or the OLE DB branch below,
                    ' and both fill the same six text boxes.
                    da = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    ' Only the first row is read; with no rows the six boxes keep their previous
                    ' values.
                    If da.HasRows Then
                        da.Read()
                        sc_ctl_lastedit_by.Text = da("PARENT_ASN")
                        TextEdit1.Text = da(CallerVerifier.GetString2(-1144489344))
                        ThirdTextEdit.Text = da(CallerVerifier.GetString2(-1142104759))
                        TextEdit5.Text = da(CallerVerifier.GetString2(-1142104741))
                        PrimaryTextEdit.Text = da(CallerVerifier.GetString2(-1144489285))
                        SecondTextEdit.Text = da(CallerVerifier.GetString2(-1144489292))
                    End If
                    ' The reader is closed after use, whether or not it had rows.
                    da.Close()
                    da = Nothing
                Else
                    ' using ole db
                    Dim da As OleDb.OleDbDataReader
                    ' The same reads as the SQL Server branch, done through the OLE DB connection
                    ' string.
                    da = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If da.HasRows Then
                        da.Read()
                        sc_ctl_lastedit_by.Text = da("PARENT_ASN")
                        TextEdit1.Text = da(CallerVerifier.GetString2(-1144489344))
                        ThirdTextEdit.Text = da(CallerVerifier.GetString2(-1142104759))
                        TextEdit5.Text = da(CallerVerifier.GetString2(-1142104741))
                        PrimaryTextEdit.Text = da(CallerVerifier.GetString2(-1144489285))
                        SecondTextEdit.Text = da(CallerVerifier.GetString2(-1144489292))
                    End If
                    da.Close()
                    da = Nothing
                End If
            Else
                ' Reached when the lookup fails validation or the id is zero or negative.
                ClearSearchFields()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error checking document last edited information. " + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Set column properties to a fixed default display
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ConfigureGridColumns()
        ' A missing column name makes its access fail; the remaining settings are then skipped and
        ' an alert is shown.
        Try
            ' set fixed column
            _mainGridView.Columns("MANF_NUM").Fixed = FixedStyle.Left
            _mainGridView.Columns("MANF_NUM").Visible = False

            ' set default col widths to fit screen correctly, as gridlayout can be user modified
            _mainGridView.Columns("SERIAL_NUM").Width = 120
            _mainGridView.Columns("PARENT_ASN").Width = 150
            _mainGridView.Columns("SERIAL_NUM_MANF").Width = 50
            _mainGridView.Columns("MANF_SOURCE_END_DATE").Width = 50
            _mainGridView.Columns("QTY_PER").Width = 100
            _mainGridView.Columns("MANF_CUST_NUM_SOURCE").Width = 50
            _mainGridView.Columns("DELIVERY_ID").Width = 60
            _mainGridView.Columns("FORMULA").Width = 60
            _mainGridView.Columns("SOURCE_END_DATE").Width = 80
            _mainGridView.Columns("TRANS_NUM").Width = 70
            _mainGridView.Columns("QTY_UNIT").Width = 100
            _historyGridView.Columns("MANF_NUM").Fixed = FixedStyle.Left
            _historyGridView.Columns("MANF_NUM").Visible = False

            _historyGridView.Columns("ENTITY_NUM_MANF_OP").Width = 200

            ' bold column headers
            GridHelper.MakeColumnHeaderBold(_mainGridView, "SERIAL_NUM")
            GridHelper.MakeColumnHeaderBold(_mainGridView, "PARENT_ASN")
            GridHelper.MakeColumnHeaderBold(_historyGridView, "ENTITY_NUM_MANF_OP")

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error setting column properties. " + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Setup lookup editors for grid columns
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BindLookupEditors()
        Try
            ' Tag holds the SQL that the bind call reads back through CStr(Tag). The repository is
            ' then registered with the grid before it becomes the column's editor.
            LookUpRepository1.Tag = "SELECT client_num CODE, client_name FROM CLIENT_BASE WHERE " & DataAccess.FormatLabelText("CLIENT_CLASS", "0", False) & " > 0 ORDER BY 2 ASC"
            GridHelper.BindRepositoryLookUpFromFile(LookUpRepository1, CStr(LookUpRepository1.Tag), "MANF_NUM", "ENTITY_NUM", "QUALIFIED_SUPPLIER", False, 14)
            _mainGrid.RepositoryItems.Add(LookUpRepository1)
            _mainGridView.Columns("QTY_PER").ColumnEdit = LookUpRepository1
            ' Repositories 2 and 3 use the same com_op_unit query and bind arguments, but each
            ' serves a different column.
            LookUpRepository2.Tag = "SELECT [UNIT_NAME] CODE, [UNIT_NAME] FROM com_op_unit WHERE " & DataAccess.FormatLabelText("UNIT_CLASS", "0", False) & " > 0 ORDER BY 1 ASC"
            GridHelper.BindRepositoryLookUpFromFile(LookUpRepository2, CStr(LookUpRepository2.Tag), "MANF_NUM", "UNIT_NAME", "ENV_QTY_UNIT", False, 14)
            _mainGrid.RepositoryItems.Add(LookUpRepository2)
            _mainGridView.Columns("MANF_CUST_NUM_SOURCE").ColumnEdit = LookUpRepository2

            LookUpRepository3.Tag = "SELECT [UNIT_NAME] CODE, [UNIT_NAME] FROM com_op_unit WHERE " & DataAccess.FormatLabelText("UNIT_CLASS", "0", False) & " > 0 ORDER BY 1 ASC"
            GridHelper.BindRepositoryLookUpFromFile(LookUpRepository3, CStr(LookUpRepository3.Tag), "MANF_NUM", "UNIT_NAME", "ENV_QTY_UNIT", False, 14)
            _mainGrid.RepositoryItems.Add(LookUpRepository3)
            _mainGridView.Columns("MANF_SOURCE_END_DATE").ColumnEdit = LookUpRepository3

            ' The second grid's lookup draws its values from asn_detail and finishes its query
            ' with a fixed string.
            _footerLookup.Tag = "SELECT [ENTITY_NUM_DESC] CODE, [ENTITY_NUM_DESC] FROM asn_detail WHERE " & DataAccess.FormatLabelText("ent_class", String.Empty, False) & CallerVerifier.GetString2(-1142104402)
            GridHelper.BindRepositoryLookUpFromFile(_footerLookup, CStr(_footerLookup.Tag), "MANF_NUM", "MANF_OPER", String.Empty, False, 14)
            _historyGrid.RepositoryItems.Add(_footerLookup)
            _historyGridView.Columns("ENTITY_NUM_MANF_OP").ColumnEdit = _footerLookup
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error formatting columns. " + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Set the query of the record lookup and bind it
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateFilterTag()
        ' No Try here, so an error reaches RefreshData's alert. For record 42 the query reads "...
        ' WHERE ASN_NUM = 42 AND ...>0".
        ec_ctl_created_by.Tag = "SELECT COUNT(*) FROM ASN_Detail WHERE ASN_NUM = " + _recordId.ToString + " AND " & DataAccess.FormatLabelText("ASN_CLASS", String.Empty, False) & ">0"
        GridHelper.BindLookUpFromFile(ec_ctl_created_by, CStr(ec_ctl_created_by.Tag), "MANF_NUM", "CLIENT_NUM", String.Empty, False, 12)
    End Sub
    ''' <summary>
    ''' Set bar item captions with the counts of linked items
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateCaptions()
        ' Any exception leaves the captions partly updated, without a message.
        Try
            ' All six captions are first reset to their plain translated text, so they show no
            ' counts when history is unchecked.
            BarButtonItem1.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144147769))
            BarButtonItem2.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143279230))
            BarButtonItem8.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181))
            PrimaryBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023130))
            bv_ctl_smartview.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144332885))
            hm_ctl_homesource.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039))
            ' ab_ctl_docvalid gets its value from a decimal scalar query for this record, whether
            ' or not history is shown.
            ab_ctl_docvalid.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142066932) + CStr(_recordId))
            ' check if show history 
            If ce_ctl_showhistory.Checked Then

                DataAccess.ControlTypeName = "SELECT ASN_NUM FROM ASN_DETAIL WHERE ASN_DETAIL.ASN_NUM = " & _recordId.ToString & ""
                Dim intTemp As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                ' Each count caption is built as translated text plus the same fixed separator
                ' plus the count; a count of 3 ends the caption with "3".
                BarButtonItem1.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)) + CallerVerifier.GetString2(-1144066716) + intTemp.ToString + ""
                ' The second count comes from ReportExporter rather than from a query.
                intTemp = ReportExporter.CountRecords(_recordId)
                BarButtonItem2.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143279230)) + CallerVerifier.GetString2(-1144066716) + intTemp.ToString + ""
                ' check if the form toggle is on doc edit
                If _mainTabs.SelectedTabPage Is XtraTabPage2 Then
                    ReloadAllWithSplash()
                End If
                DataAccess.ControlTypeName = "SELECT ASN_NUM FROM ASN_TEXT WHERE ASN_TEXT.ASN_NUM = " & _recordId.ToString & CallerVerifier.GetString2(-1142054600)
                intTemp = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                BarButtonItem8.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) + CallerVerifier.GetString2(-1144066716) + intTemp.ToString + ""
                DataAccess.ControlTypeName = "SELECT ASN_NUM FROM ASN_TEXT WHERE ASN_TEXT.ASN_NUM = " & _recordId.ToString & ""
                PrimaryBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023130)) + CallerVerifier.GetString2(-1144066716) + DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString + ""
                DataAccess.ControlTypeName = "SELECT ASN_NUM FROM ASN_REF_DOCS WHERE ASN_REF_DOCS.ASN_NUM = " & _recordId.ToString & ""
                bv_ctl_smartview.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144332885)) + CallerVerifier.GetString2(-1144066716) + DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString + ""
                DataAccess.ControlTypeName = "SELECT ASN_NUM FROM ASN_CHART WHERE ASN_CHART.ASN_NUM = " & _recordId.ToString & ""
                hm_ctl_homesource.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039)) + CallerVerifier.GetString2(-1144066716) + DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString + ""
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Show or hide bar items
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateVisibility()
        Try
            ' ForceSync hides ButtonItem8 and SecondBar; otherwise both are shown.
            ButtonItem8.Visibility = If(Not ForceSync, BarItemVisibility.Always, BarItemVisibility.Never)
            SecondBar.Visible = Not ForceSync
            ' "And" here means the bar items are hidden only when both _grid and _gridView are
            ' Nothing.
            If _grid Is Nothing And _gridView Is Nothing Then
                SetBarItemsVisible(False)
            Else
                SetBarItemsVisible(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
