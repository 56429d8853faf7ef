' Edits one row of a single table, either as a new entry or as an existing row picked by id,
' optionally stepping through the rows of the grid view that opened it. Load checks feature
' permissions, reads the table schema, matches form controls to its columns, binds six lookup
' editors and then either prepares a blank entry or calls LoadRecord. Every editor change sets
' isDirty, and closing, starting a new entry or navigating first goes through a save prompt that
' validates and then saves. Saving runs ValidateEntry and then SaveRecord, which builds an insert
' or an update statement from formControls. Two lookup chains keep their three editors in step
' through scalar queries: accountLookup, categoryLookup and searchLookup, then typeLookup,
' subtypeLookup and ownerSearchLookup. The isLoading and isSyncing flags limit how far those
' changes cascade.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

''' <summary>
''' One open instance is registered with ServiceRegistry.SetEntryEditForm6 during Load and cleared
''' again in FormClosed.
''' </summary>
Public NotInheritable Class EntryEditForm6

    ''' <summary>
    ''' True while the form holds an entry that has not been inserted yet. SaveRecord sets it to
    ''' False once the insert returns a positive id, and NewItem and SaveAsNewItem set it back to
    ''' True.
    ''' </summary>
    Private insertMode As Boolean
    ''' <summary>
    ''' Table name passed to the schema read, the insert and update builders and the delete script.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1143535001)
    ''' <summary>
    ''' Schema returned by GetTableSchema. If its Fields member is Nothing, Load closes the form
    ''' before any control is bound.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Controls matched to schema columns by CollectFormControls. Its Count sets the length of the
    ''' three value lists.
    ''' </summary>
    Private formControls As List(Of Control) = New List(Of Control)
    ''' <summary>
    ''' Holds the statement most recently built by SaveRecord, either an insert or an update.
    ''' </summary>
    Private saveSql As String
    ''' <summary>
    ''' Key column name, set in Load and passed to the row read and the save builders.
    ''' </summary>
    Private keyColumn As String
    Private columnList As String
    ''' <summary>
    ''' Id of the row being edited. It is 0 for a new entry until an insert returns the new id.
    ''' </summary>
    Private recordId As Integer
    ''' <summary>
    ''' blankValues, changedValues and loadedValues are rebuilt in Load with formControls.Count
    ''' empty strings, so their positions stay aligned with formControls.
    ''' </summary>
    Private blankValues As List(Of String) = New List(Of String)
    Private changedValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Filled by LoadRecord with the stored values. BuildUpdateSql receives it together with
    ''' changedValues.
    ''' </summary>
    Private loadedValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key value returned by the grid navigation helpers. LoadRecord runs only when it is -1 or
    ''' more.
    ''' </summary>
    Private navigationId As Integer
    ''' <summary>
    ''' When True, Load places the form 30 pixels right of and below ownerForm, so ownerForm must
    ''' then be set.
    ''' </summary>
    Private offsetFromOwner As Boolean
    Private ownerForm As Form
    ''' <summary>
    ''' Set before closes the code triggers itself, after a schema failure or a delete, so
    ''' FormClosing skips the save prompt.
    ''' </summary>
    Private skipClosePrompt As Boolean = False
    Private sourceGrid As DevExpress.XtraGrid.GridControl
    Private sourceTab As String
    Private sourceLabel As ToolStripLabel
    ''' <summary>
    ''' Set by every EditValueChanged handler. Cleared by ClearFields, by the Finally block of
    ''' LoadRecord and by a successful save, so callers of SaveItem_ItemClick read it to learn
    ''' whether the save worked.
    ''' </summary>
    Private isDirty As Boolean
    Private sourceView As DevExpress.XtraGrid.Views.Grid.GridView
    Private sourceRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private sourceLookup As SearchLookUpEdit
    ''' <summary>
    ''' True only while FillControlValues writes loaded values. The lookup handlers then skip their
    ''' cross-lookups but still set isDirty.
    ''' </summary>
    Private isLoading As Boolean
    ''' <summary>
    ''' Set while one lookup handler writes into a related lookup, so that lookup's handler does not
    ''' cascade back.
    ''' </summary>
    Private isSyncing As Boolean = False
    ''' <summary>
    ''' Set after a failed permission check so that the forced Close skips the save prompt.
    ''' </summary>
    Private accessDenied As Boolean = False

    ''' <summary>
    ''' Only stores its arguments. All loading happens in the Load event, so the optional grid,
    ''' view, repository and lookup arguments may stay Nothing, and each later use checks for that.
    ''' </summary>
    Public Sub New(ByVal newRecord As Boolean, Optional ByVal id As Integer = 0, Optional ByVal fromOwner As Boolean = False, Optional ByVal lastForm As Form = Nothing, Optional ByVal listGrid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal fromTab As String = "", Optional ByVal statusLabel As ToolStripLabel = Nothing, Optional ByVal listView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal repository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing, Optional ByVal lookupEdit As SearchLookUpEdit = Nothing)
        InitializeComponent()

        insertMode = newRecord
        recordId = id
        sourceLookup = lookupEdit
        sourceRepository = repository
        offsetFromOwner = fromOwner
        ownerForm = lastForm
        sourceGrid = listGrid
        sourceTab = fromTab
        sourceLabel = statusLabel
        sourceView = listView
    End Sub

    ''' <summary>
    ''' Saves the window bounds and refreshes whichever lookup editor or repository opened the form,
    ''' so it can show a row that was added or changed. It then unregisters the form. Exceptions are
    ''' swallowed so closing always completes.
    ''' </summary>
    Private Sub EntryEditForm6_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If sourceLookup IsNot Nothing Then GridHelper.RefreshSearchLookUpValue(sourceLookup)
            If sourceRepository IsNot Nothing Then GridHelper.InitSearchLookUpRepository(sourceRepository)
            ServiceRegistry.SetEntryEditForm6(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EntryEditForm6_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A permission failure or an internal close ends here without prompting.
            If accessDenied Then Exit Sub
            If skipClosePrompt Then Exit Sub

            ' Yes validates before saving, so an invalid entry cancels the close instead of
            ' discarding input. No lets the close go ahead without saving. Cancel keeps the form
            ' open.
            If isDirty Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    If Not ValidateEntry() Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    SaveItem_ItemClick(Nothing, Nothing)
                    ' SaveItem_ItemClick clears isDirty only when SaveRecord returns True, so a
                    ' failed save keeps the form open.
                    If isDirty Then e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' NewItem_ItemClick also calls this method to reset the form into insert mode, which repeats
    ''' the permission checks, the schema read and the lookup binding.
    ''' </summary>
    Private Sub EntryEditForm6_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' The first IsFeatureAllowed check with argument 9 blocks opening the form at all. It
            ' closes the splash screen, shows an error and sets accessDenied before calling Close.
            If Not MainMenuHelper.IsFeatureAllowed(9, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(9) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                accessDenied = True
                Close()
            End If

            ' A second check hides the New button. For an insert it also closes the form, because
            ' that same check guards inserts in SaveRecord.
            If Not MainMenuHelper.IsFeatureAllowed(9, CallerVerifier.GetString2(-1144247524)) Then
                newItem.Visibility = BarItemVisibility.Never
                If insertMode Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(9) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    accessDenied = True
                    Close()
                End If
            End If
            Cursor = Cursors.WaitCursor

            ' The schema must be read before CollectFormControls and BuildArrayValueList, which
            ' both take columnLists.
            columnLists = DataAccess2.GetTableSchema(tableName)

            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Close()
                Exit Sub
            End If

            keyColumn = CallerVerifier.GetString2(-1144101327)

            ' CollectFormControls decides which controls take part in loading and saving. Its
            ' count sizes the value lists created a few lines below.
            formControls = GridHelper.CollectFormControls(Me, columnLists)
            ServiceRegistry.SetEntryEditForm6(Me)
            ' RestoreFormBounds receives 848 and 610 along with the form, and the owner offset
            ' below is applied after it.
            FormLauncher.RestoreFormBounds(Me, 848, 610)

            If offsetFromOwner Then
                Left = ownerForm.Left + 30
                Top = ownerForm.Top + 30
            End If

            ' The order matters. Lookups are bound before ClearFields resets their values.
            ' ClearFields clears isDirty. In insert mode InitDefaults then sets the date, and that
            ' raises RecordDateEdit_EditValueChanged, so a new entry starts with isDirty True.
            LoadLookups()
            ClearFields()
            UpdateToolbar()
            InitDefaults()
            ' Recreated on every load so that their lengths match the current formControls.
            changedValues = DataAccess.CreateBlankStrings(formControls.Count)
            blankValues = DataAccess.CreateBlankStrings(formControls.Count)
            loadedValues = DataAccess.CreateBlankStrings(formControls.Count)
            ' Builds the column list from the schema fields. LoadRecord passes it to
            ' FillControlsFromReader.
            columnList = SqlClauseBuilder.BuildArrayValueList(tableName, columnLists.Fields, True)

            ' Both branches use the same caption for the save button. Only the insert branch sets
            ' a title here, because LoadRecord sets its own.
            If insertMode Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142578310))
                saveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
            Else
                saveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                LoadRecord(recordId)
            End If

        Catch ex As Exception
            ' Any load error appears as a timed alert, with 10000 as the duration argument. The
            ' Finally block still translates the form and restores the cursor.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, barManager, Nothing)
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Reads one row by id into loadedValues and copies those values into formControls. It also
    ''' serves the navigation buttons, each of which passes the key of the newly focused grid row.
    ''' </summary>
    Private Sub LoadRecord(ByVal id As Integer)
        Try
            ClearFields()
            recordId = id
            ' The title is built again by RefreshTitle after the fill, once recordDateEdit holds
            ' the loaded date.
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142578389)) & recordDateEdit.Text

            DataAccess2.FillControlsFromReader(loadedValues, columnList, keyColumn, CInt(recordId.ToString()), String.Empty, 10, Nothing)

            ' isLoading stays True around the fill so the lookup handlers do not overwrite loaded
            ' values with looked-up ones. The isDirty flags those handlers set are cleared in
            ' Finally.
            isLoading = True
            GridHelper.FillControlValues(0, Me, formControls, loadedValues)
            isLoading = False
            RefreshTitle()
            ' The position captions change only when the form was opened from a grid view.
            If sourceView IsNot Nothing Then UpdatePosition()
        Catch ex As Exception
        Finally
            ' Runs even when the read throws, so a freshly loaded or failed record never counts as
            ' changed and isLoading never stays True.
            isDirty = False
            isLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' rowPositionStatic shows the translated text formatted with sourceView.RowCount, and
    ''' rowCountStatic shows the focused row handle plus one. For example, handle 4 in a view of 20
    ''' rows shows 20 and 5.
    ''' </summary>
    Private Sub UpdatePosition()
        Try
            ' With no source view, both captions get fixed text.
            If sourceView Is Nothing Then
                rowPositionStatic.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                rowCountStatic.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                rowPositionStatic.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), sourceView.RowCount)
                rowCountStatic.Caption = (sourceView.FocusedRowHandle + 1).ToString()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the title from a translated prefix and the date text, then refreshes the
    ''' related-record count.
    ''' </summary>
    Private Sub RefreshTitle()
        Try
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142578389)) & recordDateEdit.Text
            RefreshCount()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a count query around recordId and stores it in DataAccess.ControlTypeName before
    ''' running it, so that member holds this query afterwards. The result goes into the
    ''' viewDetailsItem caption. A new entry queries with id 0.
    ''' </summary>
    Public Sub RefreshCount()
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144245291) & recordId.ToString() & CallerVerifier.GetString2(-1142578418)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            viewDetailsItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) & CallerVerifier.GetString2(-1144066716) & count.ToString() & CallerVerifier.GetString2(-1144100262)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateToolbar()
        Try
            ' Delete and the status bar make sense only for a stored row, so both are hidden in
            ' insert mode. SaveRecord calls this again after a successful insert to show them.
            deleteItem.Visibility = If(insertMode, BarItemVisibility.Never, BarItemVisibility.Always)
            statusBar.Visible = Not insertMode

            ' Navigation is shown when either a grid or a view was passed. The navigation handlers
            ' themselves work through sourceView.
            If sourceGrid Is Nothing And sourceView Is Nothing Then
                SetNavigationVisible(False)
            Else
                SetNavigationVisible(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the four navigation buttons and both position captions together.
    ''' </summary>
    Private Sub SetNavigationVisible(ByVal visible As Boolean)
        Dim visibility As BarItemVisibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        firstItem.Visibility = visibility
        previousItem.Visibility = visibility
        nextItem.Visibility = visibility
        lastItem.Visibility = visibility
        rowCountStatic.Visibility = visibility
        rowPositionStatic.Visibility = visibility
    End Sub

    ''' <summary>
    ''' Resets the amounts to 0.0 and the lookups to DBNull. It leaves the date as it is. Each reset
    ''' raises its EditValueChanged handler, so isDirty is cleared only after all of them have run.
    ''' </summary>
    Private Sub ClearFields()
        Try
            recordNumberEdit.Text = String.Empty
            amountEdit.EditValue = 0.0
            noteEdit.EditValue = 0.0
            commentMemo.Text = String.Empty
            accountLookup.EditValue = DBNull.Value
            categoryLookup.EditValue = DBNull.Value
            searchLookup.EditValue = DBNull.Value
            amountEditSecondary.EditValue = 0.0
            amountEditPrimary.EditValue = 0.0
            typeLookup.EditValue = DBNull.Value
            subtypeLookup.EditValue = DBNull.Value
            ownerSearchLookup.EditValue = DBNull.Value
            isDirty = False
            RefreshTitle()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only a new entry gets today's date and the related count. An existing row gets its values
    ''' from LoadRecord.
    ''' </summary>
    Private Sub InitDefaults()
        Try
            If insertMode Then
                recordDateEdit.EditValue = AppHelper.GetTodayShortDate()
                RefreshCount()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup's Tag stores its source query text, and the binder reads it back. accountLookup
    ''' and typeLookup are built from identical expressions, as are categoryLookup and
    ''' subtypeLookup, and searchLookup and ownerSearchLookup, so both chains choose from the same
    ''' lists.
    ''' </summary>
    Private Sub LoadLookups()
        Try
            accountLookup.Tag = CallerVerifier.GetString2(-1143398099) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143382501), String.Empty, False) & CallerVerifier.GetString2(-1143397666)
            GridHelper.BindLookUpFromFile(accountLookup, CStr(accountLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143397729), String.Empty, False, 12)
            categoryLookup.Tag = CallerVerifier.GetString2(-1143534632) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143398277), CallerVerifier.GetString2(-1143534351), False) & CallerVerifier.GetString2(-1143534387)
            GridHelper.BindLookUpFromFile(categoryLookup, CStr(categoryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143397306), CallerVerifier.GetString2(-1143397729), False, 12)
            searchLookup.Tag = CallerVerifier.GetString2(-1144858668) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144858434), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144858487)
            GridHelper.BindSearchLookUpFromDatabase(searchLookup, searchLookup.Properties.View, CStr(searchLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144858620), CallerVerifier.GetString2(-1144858115), True, True)
            typeLookup.Tag = CallerVerifier.GetString2(-1143398099) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143382501), String.Empty, False) & CallerVerifier.GetString2(-1143397666)
            GridHelper.BindLookUpFromFile(typeLookup, CStr(typeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143397729), String.Empty, False, 12)
            subtypeLookup.Tag = CallerVerifier.GetString2(-1143534632) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143398277), CallerVerifier.GetString2(-1143534351), False) & CallerVerifier.GetString2(-1143534387)
            GridHelper.BindLookUpFromFile(subtypeLookup, CStr(subtypeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143397306), CallerVerifier.GetString2(-1143397729), False, 12)
            ownerSearchLookup.Tag = CallerVerifier.GetString2(-1144858668) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144858434), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144858487)
            GridHelper.BindSearchLookUpFromDatabase(ownerSearchLookup, ownerSearchLookup.Properties.View, CStr(ownerSearchLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144858620), CallerVerifier.GetString2(-1144858115), True, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The delete goes ahead only after its own permission check and a Yes answer. No and Cancel
    ''' leave the record untouched.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles deleteItem.ItemClick
        Try
            If Not MainMenuHelper.IsFeatureAllowed(9, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(9) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Two scripts are built around recordId, one on tableName and one from a separate
                ' prefix, and both are run in a single call.
                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1144253916) & tableName & CallerVerifier.GetString2(-1144253943) & recordId.ToString() & CallerVerifier.GetString2(-1144253922))
                scripts.Add(CallerVerifier.GetString2(-1142662668) & recordId.ToString() & CallerVerifier.GetString2(-1144100262))

                ' Only on success is RecordGridForm9 reloaded and the form closed without a
                ' prompt. Clearing isDirty and setting skipClosePrompt beforehand keeps
                ' FormClosing from offering to save a deleted row.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    If ServiceRegistry.GetRecordGridForm9() IsNot Nothing Then ServiceRegistry.GetRecordGridForm9().ReloadGridState(Nothing, Nothing)
                    skipClosePrompt = True
                    isDirty = False
                    Close()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles closeItem.ItemClick
        ' Goes through FormClosing, so unsaved changes still trigger the prompt.
        Close()
    End Sub

    Private Sub AfterUpdate()
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles saveItem.ItemClick
        Try
            ' SaveItem_ItemClick is a Sub, so FormClosing and ConfirmPendingChanges learn the
            ' outcome from isDirty, which is cleared only here. A successful save also passes the
            ' entry date to LicenseManager.UpdateUsageDate.
            If SaveRecord() Then
                isDirty = False
                LicenseManager.UpdateUsageDate(recordDateEdit.DateTime)
                If ServiceRegistry.GetGridBrowserForm2() IsNot Nothing Then
                    ServiceRegistry.GetGridBrowserForm2().ReloadGridData(Nothing, Nothing)
                    ' The position is refreshed only when the GridBrowserForm2 list was reloaded.
                    If sourceView IsNot Nothing Then UpdatePosition()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs a fixed count query. It returns True when the count is 10 or more. For example, 9 gives
    ''' False and 10 gives True. A failed query also returns True, which blocks the insert.
    ''' </summary>
    Private Function HasManyBlankRecords() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142578415)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            If Not (count < 10) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after a successful insert or an update that affected at least one row. The
    ''' Save button is disabled for the whole call and re-enabled in Finally on every path,
    ''' including early returns.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            saveItem.Enabled = False

            ' Validation runs here even after FormClosing or ConfirmPendingChanges has already
            ' validated, because the button and F6 reach this method directly.
            If Not ValidateEntry() Then Return False

            If insertMode Then
                ' The row-count limit applies only when MainMenuHelper.SentinelValue equals
                ' 657893.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If HasManyBlankRecords() Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220680)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

                ' The insert permission is checked again at save time, which covers SaveAsNewItem
                ' on a form opened for editing.
                If Not MainMenuHelper.IsFeatureAllowed(9, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(9) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                saveSql = CStr(DataAccess2.BuildSaveSql(Me, tableName, keyColumn, columnLists, formControls, Nothing, Nothing, String.Empty, String.Empty))

                ' BuildSaveSql returns an empty string when it produces no statement. That case
                ' shows a warning and saves nothing.
                If saveSql = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' The new key comes back from the statement. Only a positive value counts as
                ' success. It switches the form to edit mode, after which UpdateToolbar shows
                ' Delete and the status bar.
                Dim newId As Integer = DataAccess2.ExecuteScalarInTransaction(saveSql, True)

                If newId > 0 Then
                    recordId = newId
                    insertMode = False
                    saveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    Text = CallerVerifier.GetString2(-1142577970) & recordDateEdit.Text
                    RefreshTitle()
                    UpdateToolbar()
                    Return True
                End If

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Updates need their own feature permission, which is separate from the insert check
            ' above.
            If Not MainMenuHelper.IsFeatureAllowed(9, CallerVerifier.GetString2(-1144251491)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(9) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' An update with nothing changed is refused with an information message, so an
            ' unchanged record never reaches the database.
            If Not isDirty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' BuildUpdateSql receives both the loaded and the changed value lists together with
            ' recordId.
            saveSql = CStr(DataAccess2.BuildUpdateSql(Me, tableName, keyColumn, columnLists, formControls, recordId, changedValues, loadedValues, String.Empty, False, String.Empty))

            ' Zero affected rows counts as a failure and returns False, so isDirty stays set and a
            ' close or navigation stays blocked.
            If DataAccess2.ExecuteNonQueryTransacted(saveSql) > 0 Then
                AfterUpdate()
                RefreshTitle()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Reached only when a row was updated. The caller then clears isDirty.
            Return True
        Catch ex As Exception
            ' Any exception counts as a failed save. The Finally block still re-enables the
            ' button.
            Return False
        Finally
            saveItem.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows its message and returns False, and a
    ''' non-numeric amount makes CDec throw, which also returns False.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            If Not IsDate(recordDateEdit.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Fails only when all three of searchLookup, accountLookup and categoryLookup are
            ' empty. The non-short-circuit And calls all three validators.
            If Not GridHelper.ValidateSearchLookUpEdit(searchLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(accountLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(categoryLookup, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142578009)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Any selected first-chain values must agree with each other according to the database
            ' lookups in CheckDetailConsistency.
            If Not CheckDetailConsistency() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142578082)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' At least one of amountEdit and noteEdit must be non-zero.
            If CDec(amountEdit.EditValue) = 0 And CDec(noteEdit.EditValue) = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142577705)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' A second chain that is fully empty with both mirrored amounts at zero is valid, so
            ' the remaining checks are skipped.
            If Not GridHelper.ValidateSearchLookUpEdit(ownerSearchLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(typeLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(subtypeLookup, String.Empty, False, False) And CDec(amountEditSecondary.EditValue) = 0 And CDec(amountEditPrimary.EditValue) = 0 Then
                Return True
            End If
            ' An empty second chain with a non-zero mirrored amount fails.
            If Not GridHelper.ValidateSearchLookUpEdit(ownerSearchLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(typeLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(subtypeLookup, String.Empty, False, False) Then
                If CDec(amountEditSecondary.EditValue) <> 0 Or CDec(amountEditPrimary.EditValue) <> 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142577804)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Else
                ' Once any second-chain value is set, the chain must be consistent and the amounts
                ' must mirror the first pair. For example, amountEdit 100 and noteEdit 0 require
                ' amountEditPrimary 100 and amountEditSecondary 0.
                If Not CheckRowConsistency() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142577459)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                If Not (CDec(amountEdit.EditValue) = CDec(amountEditPrimary.EditValue) And CDec(noteEdit.EditValue) = CDec(amountEditSecondary.EditValue)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142577620)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Any pending changes are settled first. Then the form resets to insert mode with id 0 and
    ''' runs the whole Load sequence again.
    ''' </summary>
    Private Sub NewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles newItem.ItemClick
        Try
            If Not ConfirmPendingChanges() Then
                Exit Sub
            End If
            insertMode = True
            recordId = 0
            EntryEditForm6_Load(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when navigation may continue: no pending changes, Yes with a saved entry, or
    ''' No. It returns False on Cancel, on an invalid entry or failed save, or on an exception.
    ''' </summary>
    Private Function ConfirmPendingChanges() As Boolean
        Try
            If Not isDirty Then
                Return True
            End If
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                If Not ValidateEntry() Then
                    Return False
                End If

                ' The save result is read back through isDirty, because SaveItem_ItemClick clears
                ' it only when SaveRecord succeeds.
                SaveItem_ItemClick(Nothing, Nothing)
                Return Not isDirty
            End If
            If answer = DialogResult.No Then
                Return True
            End If
            If answer = DialogResult.Cancel Then
                Return False
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Each navigation button follows the same pattern. It settles pending changes, asks GridHelper
    ''' to move focus in sourceView and return that row's key value, and loads the row when the
    ''' value is -1 or more.
    ''' </summary>
    Private Sub FirstItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles firstItem.ItemClick
        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        navigationId = GridHelper.FocusFirstRowAndGetInt(sourceView, CallerVerifier.GetString2(-1144101327))
        If navigationId > -1 Then
            LoadRecord(navigationId)
        End If
    End Sub

    Private Sub PreviousItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles previousItem.ItemClick
        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        ' Moves focus one row back in sourceView and reads the key of that row.
        navigationId = GridHelper.MoveToPreviousRowValue(sourceView, CallerVerifier.GetString2(-1144101327))
        If navigationId > -1 Then
            LoadRecord(navigationId)
        End If
    End Sub

    Private Sub NextItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles nextItem.ItemClick
        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        ' Moves focus one row forward in sourceView and reads the key of that row.
        navigationId = GridHelper.MoveToNextRowValue(sourceView, CallerVerifier.GetString2(-1144101327))
        If navigationId > -1 Then
            LoadRecord(navigationId)
        End If
    End Sub

    Private Sub LastItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles lastItem.ItemClick
        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        ' Focuses the last row of sourceView and reads its key.
        navigationId = GridHelper.FocusLastRowAndGetInt(sourceView, CallerVerifier.GetString2(-1144101327))
        If navigationId > -1 Then
            LoadRecord(navigationId)
        End If
    End Sub

    Private Sub HelpItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles helpItem.ItemClick
        ' Opens the preview with a fixed name and empty strings for the other arguments.
        FormLauncher.OpenStatementPreview(Me, String.Empty, CallerVerifier.GetString2(-1144219946), String.Empty)
    End Sub

    Private Sub EntryEditForm6_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5 starts a new entry, F6 saves, F7 deletes, F9 shows a translated information message
        ' with 9, and F10 opens a control preview. Each key reaches the same handler as its
        ' button, including its prompts and permission checks.
        If e.KeyCode = Keys.F5 Then
            NewItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(9), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        If e.KeyCode = Keys.F10 Then
            ReportHelper.ShowControlPreview(Me, String.Empty)
        End If
    End Sub

    Private Sub SearchLookup_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles searchLookup.Popup
        ' Hides the first column of the popup grid and best-fits the rest, resizing the popup to
        ' fit. This runs on every popup.
        searchLookup.Properties.View.Columns(0).Visible = False
        searchLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        searchLookup.Properties.View.BestFitColumns()
    End Sub

    Private Sub CommentMemo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles commentMemo.EditValueChanged
        isDirty = True
    End Sub

    Private Sub SaveAsNewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles saveAsNewItem.ItemClick
        ' Forces an insert of the current field values, so the stored row stays unchanged. After a
        ' successful insert insertMode is already False and stays False. After a failed one it
        ' goes back to its earlier value.
        Dim wasInsert As Boolean = insertMode
        insertMode = True
        SaveItem_ItemClick(Nothing, Nothing)
        If insertMode Then insertMode = wasInsert
    End Sub

    Private Sub ViewDetailsItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles viewDetailsItem.ItemClick
        ' Only a stored record has details to show. The dialog gets 6 and recordId.
        If recordId > 0 Then FormLauncher.ShowEditDialog(Me, 6, recordId, String.Empty, 0)
    End Sub

    Private Sub RecordDateEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles recordDateEdit.EditValueChanged
        isDirty = True
    End Sub

    Private Sub AccountLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles accountLookup.EditValueChanged
        ' isDirty is set before the guard so that even suppressed changes mark the form as
        ' changed.
        isDirty = True
        ' A changed account makes the chosen category and search value unrelated, so both are
        ' cleared. isSyncing stops the category handler from writing the account back.
        If isLoading Or isSyncing Then Exit Sub
        Try
            isSyncing = True
            If GridHelper.ValidateLookUpEdit(accountLookup, String.Empty, False, False) Then
                categoryLookup.EditValue = DBNull.Value
                searchLookup.EditValue = DBNull.Value
            Else
                categoryLookup.EditValue = DBNull.Value
                searchLookup.EditValue = DBNull.Value
            End If
            isSyncing = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CategoryLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles categoryLookup.EditValueChanged
        isDirty = True
        If isLoading Or isSyncing Then Exit Sub
        Try
            If GridHelper.ValidateLookUpEdit(categoryLookup, String.Empty, False, False) Then
                isSyncing = True
                ' A valid category looks up its account through a scalar query. isSyncing is set
                ' first so the account handler does not clear the category again.
                accountLookup.EditValue = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577265) & categoryLookup.EditValue & CallerVerifier.GetString2(-1144100262)))
            Else
                ' Clearing the category also clears the account. isSyncing is not set here, so the
                ' account handler runs and clears the search value too.
                accountLookup.EditValue = DBNull.Value
            End If
        Catch ex As Exception
        Finally
            isSyncing = False
        End Try
    End Sub

    Private Sub SearchLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles searchLookup.EditValueChanged
        isDirty = True
        ' This handler checks only isLoading, so it still runs when the account handler clears
        ' searchLookup.
        If isLoading Then Exit Sub
        Try
            If GridHelper.ValidateSearchLookUpEdit(searchLookup, String.Empty, False, False) Then
                isSyncing = True
                ' The search value gives the category id, and that id then gives the account. Both
                ' are set while isSyncing suppresses their own handlers.
                Dim id As Integer = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577334) & searchLookup.EditValue & CallerVerifier.GetString2(-1144100262)))
                categoryLookup.EditValue = id
                accountLookup.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142577265) & CStr(id) & CallerVerifier.GetString2(-1144100262))
            Else
                categoryLookup.EditValue = DBNull.Value
            End If
        Catch ex As Exception
        Finally
            isSyncing = False
        End Try
    End Sub

    ''' <summary>
    ''' The most specific selected field decides the result. With a search value, both the category
    ''' and the account must equal the values looked up from it. With only a category, the account
    ''' must match that category's account. An account alone passes, and no selection fails. An
    ''' exception returns False, the Boolean default.
    ''' </summary>
    Private Function CheckDetailConsistency() As Boolean
        Try
            If GridHelper.ValidateSearchLookUpEdit(searchLookup, String.Empty, False, False) Then
                If GridHelper.ValidateLookUpEdit(categoryLookup, String.Empty, False, False) Then
                    ' The comparison is late-bound between EditValue and the returned Integer. For
                    ' example, category 7 against a looked-up 7 passes, and against 8 fails.
                    If categoryLookup.EditValue <> DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577334) & searchLookup.EditValue & CallerVerifier.GetString2(-1144100262))) Then
                        Return False
                    End If
                Else
                    Return False
                End If

                If GridHelper.ValidateLookUpEdit(accountLookup, String.Empty, False, False) Then
                    If accountLookup.EditValue <> DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577355) & searchLookup.EditValue & CallerVerifier.GetString2(-1144100262))) Then
                        Return False
                    End If
                Else
                    Return False
                End If
                Return True
            End If
            If GridHelper.ValidateLookUpEdit(categoryLookup, String.Empty, False, False) Then
                If GridHelper.ValidateLookUpEdit(accountLookup, String.Empty, False, False) Then
                    ' Both this query and its counterpart in CheckRowConsistency end with a
                    ' different closing string from the one the EditValueChanged handlers use for
                    ' the same lookup.
                    If accountLookup.EditValue <> DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577265) & categoryLookup.EditValue & CallerVerifier.GetString2(-1144253922))) Then
                        Return False
                    End If
                Else
                    Return False
                End If
                Return True
            End If
            If GridHelper.ValidateLookUpEdit(accountLookup, String.Empty, False, False) Then
                Return True
            End If
            Return False
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Applies the same most-specific-field rules as CheckDetailConsistency to ownerSearchLookup,
    ''' subtypeLookup and typeLookup.
    ''' </summary>
    Private Function CheckRowConsistency() As Boolean
        Try
            If GridHelper.ValidateSearchLookUpEdit(ownerSearchLookup, String.Empty, False, False) Then
                If GridHelper.ValidateLookUpEdit(subtypeLookup, String.Empty, False, False) Then
                    If subtypeLookup.EditValue <> DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577334) & ownerSearchLookup.EditValue & CallerVerifier.GetString2(-1144100262))) Then
                        Return False
                    End If
                Else
                    Return False
                End If

                If GridHelper.ValidateLookUpEdit(typeLookup, String.Empty, False, False) Then
                    If typeLookup.EditValue <> DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577355) & ownerSearchLookup.EditValue & CallerVerifier.GetString2(-1144100262))) Then
                        Return False
                    End If
                Else
                    Return False
                End If
                Return True
            End If
            If GridHelper.ValidateLookUpEdit(subtypeLookup, String.Empty, False, False) Then
                If GridHelper.ValidateLookUpEdit(typeLookup, String.Empty, False, False) Then
                    If typeLookup.EditValue <> DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577265) & subtypeLookup.EditValue & CallerVerifier.GetString2(-1144253922))) Then
                        Return False
                    End If
                Else
                    Return False
                End If
                Return True
            End If
            If GridHelper.ValidateLookUpEdit(typeLookup, String.Empty, False, False) Then
                Return True
            End If
            Return False
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The amount handlers only mark the form dirty. The mirrored amounts are copied only by
    ''' SyncAmounts, so changing amountEdit afterwards fails the mirror check in ValidateEntry until
    ''' a second-chain lookup changes again.
    ''' </summary>
    Private Sub AmountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles amountEdit.EditValueChanged
        isDirty = True
    End Sub

    Private Sub NoteEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles noteEdit.EditValueChanged
        isDirty = True
    End Sub

    Private Sub AmountEditSecondary_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles amountEditSecondary.EditValueChanged
        isDirty = True
    End Sub

    Private Sub AmountEditPrimary_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles amountEditPrimary.EditValueChanged
        isDirty = True
    End Sub

    Private Sub TypeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles typeLookup.EditValueChanged
        isDirty = True
        ' The guard exits before the Try, so SyncAmounts does not run during loading or syncing.
        If isLoading Or isSyncing Then Exit Sub
        Try
            ' A changed type clears the subtype and owner that depended on it. isSyncing stops the
            ' subtype handler from writing the type back.
            isSyncing = True
            If GridHelper.ValidateLookUpEdit(typeLookup, String.Empty, False, False) Then
                subtypeLookup.EditValue = DBNull.Value
                ownerSearchLookup.EditValue = DBNull.Value
            Else
                subtypeLookup.EditValue = DBNull.Value
                ownerSearchLookup.EditValue = DBNull.Value
            End If
            isSyncing = False
        Catch ex As Exception
        Finally
            ' Runs after the chain changes, even when clearing threw, so the mirrored amounts
            ' always match the new chain state.
            SyncAmounts()
        End Try
    End Sub

    ''' <summary>
    ''' Zeros both mirrored amounts when the whole second chain is empty. Otherwise it copies
    ''' noteEdit into amountEditSecondary and amountEdit into amountEditPrimary, which is exactly
    ''' what ValidateEntry requires.
    ''' </summary>
    Private Sub SyncAmounts()
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(ownerSearchLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(typeLookup, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(subtypeLookup, String.Empty, False, False) Then
                amountEditSecondary.EditValue = 0.0
                amountEditPrimary.EditValue = 0.0
            Else
                amountEditSecondary.EditValue = noteEdit.EditValue
                amountEditPrimary.EditValue = amountEdit.EditValue
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SubtypeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles subtypeLookup.EditValueChanged
        isDirty = True
        If isLoading Or isSyncing Then Exit Sub
        Try
            If GridHelper.ValidateLookUpEdit(subtypeLookup, String.Empty, False, False) Then
                isSyncing = True
                ' A valid subtype looks up its type, with isSyncing set so the type handler does
                ' not clear the subtype and owner.
                typeLookup.EditValue = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577265) & subtypeLookup.EditValue & CallerVerifier.GetString2(-1144100262)))
                isSyncing = False
            Else
                ' Clearing the subtype clears the type without isSyncing, so the type handler also
                ' clears the owner.
                typeLookup.EditValue = DBNull.Value
            End If
        Catch ex As Exception
        Finally
            SyncAmounts()
        End Try
    End Sub

    Private Sub OwnerSearchLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ownerSearchLookup.EditValueChanged
        isDirty = True
        ' Like the search handler, this one checks only isLoading, so it runs when the type
        ' handler clears ownerSearchLookup.
        If isLoading Then Exit Sub
        Try
            If GridHelper.ValidateSearchLookUpEdit(ownerSearchLookup, String.Empty, False, False) Then
                isSyncing = True
                ' The owner value gives the subtype id, and that id gives the type. Both are set
                ' under isSyncing before SyncAmounts copies the amounts.
                Dim id As Integer = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142577334) & ownerSearchLookup.EditValue & CallerVerifier.GetString2(-1144100262)))
                subtypeLookup.EditValue = id
                typeLookup.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142577265) & CStr(id) & CallerVerifier.GetString2(-1144100262))
                isSyncing = False
            Else
                subtypeLookup.EditValue = DBNull.Value
            End If
        Catch ex As Exception
        Finally
            SyncAmounts()
        End Try
    End Sub

    Private Sub OwnerSearchLookup_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles ownerSearchLookup.Popup
        ' Same popup layout as searchLookup: the first column is hidden and the popup is resized
        ' to the best-fit columns.
        ownerSearchLookup.Properties.View.Columns(0).Visible = False
        ownerSearchLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        ownerSearchLookup.Properties.View.BestFitColumns()
    End Sub
End Class
