' This partial form loads one row of a table into its edit controls, checks feature permission 238
' before the form can be used, and keeps window title, bar captions and row counters in step with
' the current record. OnLoad reads the table schema, collects the edit controls, registers the
' form in the service registry and binds the lookups. It then either prepares a new record or
' loads _currentId through ShowPage. The flags _isDirty, _isDeleted, _isForceClosed and
' _isNewRecord are shared by these methods and decide whether closing asks about unsaved changes,
' while FormClosed undoes the registration made in OnLoad.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class FilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' TitleEdit's text is appended to the window title by ShowPage and UpdateTitle.
    ''' </summary>
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The captions of SaveItem, PageCountItem and DeleteItem are rewritten by UpdateCaptions with
    ''' values read for the current record.
    ''' </summary>
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PageCountItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OptionsItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ListItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Any exception is swallowed so the close always completes; clearing the registry slot here
    ''' pairs with SetFilterForm(Me) in OnLoad.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' Each search lookup field is refreshed only when it is set, because either may be
            ' Nothing.
            If (_searchLookUp IsNot Nothing) Then GridHelper.RefreshSearchLookUpValue(_searchLookUp)
            If (_searchRepository IsNot Nothing) Then GridHelper.InitSearchLookUpRepository(_searchRepository)
            ServiceRegistry.SetFilterForm(Nothing)
        Catch
        End Try
    End Sub

    Private Sub OnFormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A close after the failed permission check or after a delete or missing schema skips
            ' the unsaved-changes prompt. Without these exits the prompt would appear for a form
            ' that never loaded or whose row is gone.
            If (_isForceClosed) Then Exit Sub
            If (_isDeleted) Then Exit Sub
            If (_isDirty) Then
                ' Yes validates and saves, No closes without saving, and Cancel keeps the form
                ' open. The default button is Button2, which is No.
                Dim Result As Integer = XtraMessageBox.Show(TranslationModule.Translate("You are in edit mode. Exit with saving the changes?"), TranslationModule.Translate("Exit"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If (Result = System.Windows.Forms.DialogResult.Yes) Then
                    ' Failed validation cancels the close so the user stays on the form to correct
                    ' the input.
                    If (Not ValidateInput()) Then
                        e.Cancel = True
                        Exit Sub
                    Else
                        ' Saving goes through the Save button handler, so the list registered in
                        ' the GridDataForm7 slot is reloaded as well.
                        OnSaveClick(Nothing, Nothing)
                    End If
                ElseIf (Result = System.Windows.Forms.DialogResult.Cancel) Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub OnLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' When this check fails, the splash screen is closed first so that the error box is
            ' not hidden behind it. _isForceClosed lets FormClosing close without a prompt.
            If (Not MainMenuHelper.IsFeatureAllowed(238, CallerVerifier.GetString2(-1144247508))) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + "238" + " - " + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _isForceClosed = True
                Me.Close()
            End If

            ' The first check closes the form for every record. This one hides SixthBarButton, and
            ' closes the form only when a new record is being created.
            If (Not MainMenuHelper.IsFeatureAllowed(238, CallerVerifier.GetString2(-1144247524))) Then
                SixthBarButton.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                If (_isNewRecord) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + "238" + " - " + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _isForceClosed = True
                    Me.Close()
                End If
            End If

            ' The wait cursor is reset to the arrow in Finally, so it is restored on every path,
            ' including the early Exit Sub after a missing schema.
            Me.Cursor = Cursors.WaitCursor

            'fields and default values oluşturuluyor.
            _tableColumns = DataAccess2.GetTableSchema(_tableName)
            ' When the schema has no Fields, _isDeleted is set so that FormClosing closes the form
            ' without asking about changes.
            If (_tableColumns.Fields Is Nothing) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _isDeleted = True
                Me.Close()
                Exit Sub
            End If

            ' _keyColumn is the key column that ShowPage passes to FillControlsFromReader.
            ' ConfigureLookups passes the same GetString2 argument to every lookup binding.
            _keyColumn = CallerVerifier.GetString2(-1144101327)
            ' The number of collected controls sizes the three filter arrays created below, and
            ' ShowPage fills them by index.
            _editControls = GridHelper.CollectFormControls(Me, _tableColumns)
            ' Registers this form in the FilterForm slot. FormClosed clears the slot again.
            ServiceRegistry.SetFilterForm(Me)
            FormLauncher.RestoreFormBounds(Me, 840S, 380S)

            ' An owned form is placed 30 pixels right of and below its owner, which overrides the
            ' restored bounds. For example, an owner at Left 100, Top 50 puts this form at 130,
            ' 80.
            If (_hasOwner) Then
                Me.Left = _ownerForm.Left + 30
                Me.Top = _ownerForm.Top + 30
            End If

            ' Lookups are bound before ResetFields sets their values to DBNull, so the editors
            ' already have their data sources.
            ConfigureLookups()

            ResetFields()

            ApplyModeVisibility()
            ' LoadDefaults must run after ResetFields. ResetFields sets StartDateEdit to DBNull,
            ' and running them in the other order would wipe today's date on a new record.
            LoadDefaults()
            ' Each array holds one blank string per edit control. _filterValues is filled from the
            ' database in ShowPage and then pushed into the controls.
            _filterCodes = DataAccess.CreateBlankStrings(_editControls.Count)
            _filterNames = DataAccess.CreateBlankStrings(_editControls.Count)
            _filterValues = DataAccess.CreateBlankStrings(_editControls.Count)

            ' The select text is built once here and reused by every ShowPage call.
            _selectSql = SqlClauseBuilder.BuildArrayValueList(_tableName, _tableColumns.Fields, True)

            ' Both branches set the same save caption. A new record gets a fixed translated title,
            ' while an existing record is read through ShowPage, which builds the title from
            ' TitleEdit.
            If (_isNewRecord) Then
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144844832))
                FifthBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
            Else
                FifthBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                ShowPage(_currentId)
            End If

            FinishLoad()
        Catch ex As Exception
            ' Load errors appear as a timed alert for 10000 ms and do not close the form.
            GridHelper.ShowTimedAlert("Form Load Error: " + ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's texts are translated even after a load
            ' error.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub ShowPage(ByVal pk As Integer)
        Try
            ' Clearing first ensures that no value from the previous record remains in a control
            ' the read does not fill.
            ResetFields()
            _currentId = pk
            ' TitleEdit was just cleared by ResetFields, so this title is only provisional.
            ' UpdateTitle sets it again once the values are loaded.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144844851)) + Me.TitleEdit.Text
            DataAccess2.FillControlsFromReader(_filterValues, _selectSql, _keyColumn, _currentId, String.Empty, 10S, Nothing)
            ' _isInitializing is True only while FillControlValues copies the loaded values into
            ' the controls.
            _isInitializing = True
            GridHelper.FillControlValues(0, Me, _editControls, _filterValues)
            _isInitializing = False

            UpdateTitle()

            If _gridView IsNot Nothing Then
                UpdateCounts()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("recordBindErr: " + ex.Message.ToString, 10000)
        Finally
            ' _isDirty is cleared even when loading fails, so closing straight after a load does
            ' not prompt.
            _isDirty = False
        End Try
    End Sub

    ''' <summary>
    ''' Both callers in this file call this only when _gridView is set; the Nothing branch shows
    ''' fixed strings instead of counts.
    ''' </summary>
    Private Sub UpdateCounts()
        Try
            If (_gridView Is Nothing) Then
                ThirdStaticItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + CallerVerifier.GetString2(-1144246595)
                SecondStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                ThirdStaticItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + CallerVerifier.GetString2(-1144246646), _gridView.RowCount)
                ' FocusedRowHandle starts at 0, so the first row is shown as position 1.
                SecondStaticItem.Caption = (_gridView.FocusedRowHandle + 1).ToString
            End If
        Catch

        End Try
    End Sub

    Private Sub UpdateTitle()
        Try
            ' Each title refresh also calls UpdateCaptions, so the three database reads run again
            ' on every reset and every record load.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144844851)) + Me.TitleEdit.Text
            UpdateCaptions()
        Catch
        End Try
    End Sub

    Public Sub UpdateCaptions()
        Try
            ' Each of the three queries is stored in the shared DataAccess.ControlTypeName before
            ' it runs, so afterwards that field holds the third query. The row is chosen by
            ' _currentId, so id 5 gives "where pk_id=5" followed by the suffix string.
            DataAccess.ControlTypeName = "SELECT Kod as Code FROM kayıt_type where pk_id=" + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim lastCode As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            SaveItem.Caption = "Generate Next First Code. *Last Code:" + lastCode.ToString + CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = "SELECT Seviye as Code FROM kayıt_type where pk_id=" + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            lastCode = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            ' The same reused integer now carries the level instead of the code.
            PageCountItem.Caption = "Generate Next Level. *Last Level:" + lastCode.ToString + CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = "SELECT sira FROM kayıt_type where pk_id=" + _currentId.ToString + CallerVerifier.GetString2(-1144100262)
            DeleteItem.Caption = "Generate Next Order Number. *Last Order Number:" + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + CallerVerifier.GetString2(-1144100262)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("setLastCode Error: " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ApplyModeVisibility()
        Try
            ' SeventhBarButton and SecondaryBar are shown only when an existing record is open.
            SeventhBarButton.Visibility = If(Not _isNewRecord, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            SecondaryBar.Visible = IIf(_isNewRecord, False, True)

            ' The navigation items are hidden only when both _dataGrid and _gridView are Nothing;
            ' either one alone is enough to show them.
            If (_dataGrid Is Nothing And _gridView Is Nothing) Then
                SetBarsVisible(False)
            Else
                SetBarsVisible(True)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' All six items are shown or hidden together, with no mixed state.
    ''' </summary>
    Private Sub SetBarsVisible(ByVal Gorunum As Boolean)
        FirstBarButton.Visibility = If(Gorunum, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        SecondBarButton.Visibility = If(Gorunum, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        ThirdBarButton.Visibility = If(Gorunum, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        FourthBarButton.Visibility = If(Gorunum, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        SecondStaticItem.Visibility = If(Gorunum, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        ThirdStaticItem.Visibility = If(Gorunum, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' ShowPage calls this before it assigns the new _currentId. The captions that UpdateTitle
    ''' queries at the end therefore still use the previous id and are refreshed again once loading
    ''' finishes.
    ''' </summary>
    Private Sub ResetFields()
        Try
            FilterTextEdit.Text = String.Empty
            ' The reset state is active, with dates and lookups empty and the numeric editor set
            ' to 0.0, not left blank.
            ActiveCheck.Checked = True

            StartDateEdit.EditValue = DBNull.Value
            EndDateEdit.EditValue = DBNull.Value
            SecondTextEdit.EditValue = 0.0

            NumberEdit.Text = String.Empty
            TitleEdit.Text = String.Empty
            CodeTextEdit.Text = String.Empty

            CategoryLookUp.EditValue = DBNull.Value
            TypeLookUp.EditValue = DBNull.Value
            StatusLookUp.EditValue = DBNull.Value
            CategoryLookUp2.EditValue = DBNull.Value
            CustomerSearch.EditValue = DBNull.Value
            ProductSearch.EditValue = DBNull.Value

            ' Setting the controls above may mark the form as changed, so _isDirty is cleared
            ' after them.
            _isDirty = False

            UpdateTitle()
        Catch
        End Try
    End Sub

    Private Sub LoadDefaults()
        Try
            ' Defaults apply only to a new record. It starts dated today, and its captions are
            ' queried with whatever _currentId holds.
            If _isNewRecord Then
                StartDateEdit.EditValue = AppHelper.GetTodayShortDate()

                UpdateCaptions()
            End If
        Catch

        End Try
    End Sub

    Private Sub ConfigureLookups()
        Try
            ' Each lookup's query text is kept in its Tag and then read back by the bind call. The
            ' text is built from a prefix, a formatted label and a suffix.
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1144844744) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144609939), String.Empty, False) & CallerVerifier.GetString2(-1144844339)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118350), String.Empty, False, 12)

            CategoryLookUp2.Tag = CallerVerifier.GetString2(-1144844378) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144588469), String.Empty, False) & CallerVerifier.GetString2(-1144844509)
            GridHelper.BindLookUpFromFile(CategoryLookUp2, CStr(CategoryLookUp2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), String.Empty, False, 12)

            TypeLookUp.Tag = CallerVerifier.GetString2(-1144844526) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144609794), String.Empty, False) & CallerVerifier.GetString2(-1144844107)
            GridHelper.BindLookUpFromFile(TypeLookUp, CStr(TypeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144884032), String.Empty, False, 12)

            StatusLookUp.Tag = CallerVerifier.GetString2(-1144844190) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144609874), String.Empty, False) & CallerVerifier.GetString2(-1144844257)
            GridHelper.BindLookUpFromFile(StatusLookUp, CStr(StatusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144845197), String.Empty, False, 12)

            ' CustomerSearch and ProductSearch receive identical Tag text and binding arguments,
            ' and both turn on the auto filter row.
            CustomerSearch.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(CustomerSearch, CustomerSearch.Properties.View, CStr(CustomerSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
            CustomerSearch.Properties.View.OptionsView.ShowAutoFilterRow = True

            ProductSearch.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(ProductSearch, ProductSearch.Properties.View, CStr(ProductSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
            ProductSearch.Properties.View.OptionsView.ShowAutoFilterRow = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert("comboName ReadOnly Properties Error: " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ConfirmDelete(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Deleting needs its own permission under feature 238, separate from the checks made
            ' in OnLoad.
            If (Not MainMenuHelper.IsFeatureAllowed(238, CallerVerifier.GetString2(-1144254003))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + "238" + " - " + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Of the three buttons, only Yes deletes. No and Cancel both leave the record
            ' untouched.
            If (XtraMessageBox.Show(TranslationModule.Translate("All data will be deleted. Do you confirm this operation?"), TranslationModule.Translate("Delete"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then

                Dim queries As New List(Of String)
                queries.Add(CallerVerifier.GetString2(-1144253916) + _tableName + CallerVerifier.GetString2(-1144253943) + _currentId.ToString + CallerVerifier.GetString2(-1144100262))
                ' The form is marked deleted and closed only when the script run reports success;
                ' on failure or an exception it stays open.
                If (DataAccess2.RunScriptsWithProgressAndSql(Me, queries, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty)) Then
                    ' The list in the DataGridForm24 slot is refreshed only if that slot holds a form.
                    If (ServiceRegistry.GetDataGridForm24() IsNot Nothing) Then ServiceRegistry.GetDataGridForm24().RefreshFilter(Nothing, Nothing)

                    ' _isDeleted and the cleared _isDirty let FormClosing close without prompting.
                    _isDeleted = True
                    _isDirty = False
                    Me.Close()
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub OnCloseClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Closing goes through FormClosing, so the unsaved-changes prompt still applies.
        Me.Close()
    End Sub

    Private Sub FinishLoad()
        Try

        Catch
        End Try
    End Sub

    Private Sub ReservedHook()

    End Sub

    ''' <summary>
    ''' After a successful save the form counts as unmodified. The list reload and counter update
    ''' happen only when the GridDataForm7 slot holds a form.
    ''' </summary>
    Private Sub OnSaveClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FifthBarButton.ItemClick
        Try
            ' When SaveRecord returns False, _isDirty stays set, so a later close still asks about
            ' saving.
            If (SaveRecord()) Then
                _isDirty = False
                If (ServiceRegistry.GetGridDataForm7() IsNot Nothing) Then

                    ServiceRegistry.GetGridDataForm7().RefreshData(Nothing, Nothing)

                    If (_gridView IsNot Nothing) Then
                        UpdateCounts()
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    Private Function IsPageFull() As Boolean
        Dim result As Boolean
        Try
            ' Reads the Sira value of the row with pk_id 1.
            DataAccess.ControlTypeName = "SELECT Sira FROM kayıt_type where pk_id=" + "1" + "order by Sira Desc"
            Dim lastOrder As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            ' An order of 10 or more counts as full: 9 gives False and 10 gives True. Any
            ' exception also returns True.
            If Not (lastOrder < 10) Then
                Return True
            End If
            result = False
        Catch
            result = True
        End Try
        Return result
    End Function

End Class
