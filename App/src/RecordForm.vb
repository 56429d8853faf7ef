' A DevExpress form that loads one row of a table into its editors, tracks edits, and writes them
' back as an insert or an update. Load checks feature permissions, reads the table schema,
' collects the bound controls and builds a select query, and LoadRecord then uses that query to
' fill the controls by key. Each editor's EditValueChanged handler sets isModified. The closing,
' navigation and recalc paths check that flag before discarding edits and offer to save through
' SaveButton_ItemClick. When a grid view is supplied, the first/previous/next/last buttons move
' that view's focused row and reload the form with the row's key, and closing saves the window
' bounds, refreshes any caller lookups and clears the form registered in ServiceRegistry.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordForm

    ''' <summary>
    ''' Chooses between insert and update in SaveRecord; it becomes False once LoadRecord runs or an
    ''' insert returns a positive key.
    ''' </summary>
    Dim isNewRecord As Boolean
    ''' <summary>
    ''' Feeds the schema lookup, the select query built in Load and the delete statement.
    ''' </summary>
    Dim tableName As String = CallerVerifier.GetString2(-1143949733)
    ''' <summary>
    ''' Filled in Load; if its Fields is Nothing, Load stops and closes the form without a save
    ''' prompt.
    ''' </summary>
    Dim tableSchema As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' The controls collected from the schema; its Count sizes the three value lists, and the list
    ''' is passed to the fill and SQL builder helpers.
    ''' </summary>
    Dim formControls As New List(Of Control)
    Dim sqlText As String
    Dim keyField As String
    Dim selectQuery As String
    Dim recordId As Integer
    Dim extraValues As New List(Of String)
    ''' <summary>
    ''' Passed with loadedValues to BuildUpdateSql when an existing record is saved.
    ''' </summary>
    Dim editedValues As New List(Of String)
    ''' <summary>
    ''' Filled by FillControlsFromReader in LoadRecord and then pushed into formControls.
    ''' </summary>
    Dim loadedValues As New List(Of String)
    ''' <summary>
    ''' Key returned by the navigation helpers; only values above -1 trigger a reload.
    ''' </summary>
    Dim navigatedId As Integer
    ''' <summary>
    ''' When True, Load places the form 30 pixels right of and below callerForm, so callerForm must
    ''' be set whenever this is True.
    ''' </summary>
    Dim offsetFromParent As Boolean
    Dim callerForm As Form
    ''' <summary>
    ''' Set after a failed schema read or a successful delete so that FormClosing closes without
    ''' asking to save.
    ''' </summary>
    Dim skipClosePrompt As Boolean = False
    Dim sourceGrid As GridControl
    Dim sourceFilter As String
    Dim sourceLabel As ToolStripLabel
    ''' <summary>
    ''' Set by every editor change handler. It is cleared by ClearFields, by LoadRecord's Finally
    ''' and by a successful SaveButton_ItemClick, and FormClosing, RecalcButton and
    ''' ConfirmPendingChanges read it to decide whether to prompt.
    ''' </summary>
    Dim isModified As Boolean
    Dim sourceView As GridView
    Dim sourceRepositoryLookUp As RepositoryItemSearchLookUpEdit
    Dim sourceLookUp As SearchLookUpEdit
    ''' <summary>
    ''' True only while FillControlValues writes loaded values, so RecalcPrice does not overwrite
    ''' the stored price during a load.
    ''' </summary>
    Dim isLoading As Boolean
    Dim isCopying As Boolean = False
    ''' <summary>
    ''' Set when a permission check in Load fails, so FormClosing skips the save prompt.
    ''' </summary>
    Dim isAccessDenied As Boolean = False

    ''' <summary>
    ''' Only stores the arguments; all data work waits for Load. A grid or view turns on the
    ''' navigation buttons, and the two lookups are refreshed when the form closes.
    ''' </summary>
    Public Sub New(isNew As Boolean, Optional recordIdValue As Integer = 0, Optional openedFromForm As Boolean = False, Optional ownerForm As Form = Nothing, Optional grid As GridControl = Nothing, Optional filter As String = "", Optional label As ToolStripLabel = Nothing, Optional view As GridView = Nothing, Optional repositoryLookUp As RepositoryItemSearchLookUpEdit = Nothing, Optional lookUp As SearchLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        Me.isNewRecord = isNew
        Me.recordId = recordIdValue
        Me.sourceLookUp = lookUp
        Me.sourceRepositoryLookUp = repositoryLookUp
        Me.offsetFromParent = openedFromForm
        Me.callerForm = ownerForm
        Me.sourceGrid = grid
        Me.sourceFilter = filter
        Me.sourceLabel = label
        Me.sourceView = view

    End Sub


#Region "form"

    ''' <summary>
    ''' Exceptions are swallowed so that closing always completes. Refreshing the caller's lookups
    ''' lets them pick up rows added or renamed here, and clearing the registry slot undoes the
    ''' SetRecordForm call in Load.
    ''' </summary>
    Private Sub RecordForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed  'eventi chiusura form

        Try

            'salvo le posizioni x,y,w,h della form
            FormLauncher.SaveFormBounds(Me)

            If Not sourceLookUp Is Nothing Then GridHelper.RefreshSearchLookUpValue(sourceLookUp)
            If Not sourceRepositoryLookUp Is Nothing Then GridHelper.InitSearchLookUpRepository(sourceRepositoryLookUp)

            'tolgo la form asgnata al modulo
            ServiceRegistry.SetRecordForm(Nothing)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' An access-denied or skip flag closes the form without a prompt. With pending edits, Yes
    ''' validates and saves, No closes and discards the edits, and Cancel keeps the form open.
    ''' </summary>
    Private Sub RecordForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try


            If isAccessDenied Then Exit Sub

            If Me.skipClosePrompt Then Exit Sub

            'richiesta di salvataggio
            If isModified Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then


                    If Not ValidateFields() Then
                        e.Cancel = True
                        Exit Sub
                    End If

                    ' SaveButton_ItemClick clears isModified only when SaveRecord succeeds, so the
                    ' check below detects a failed save and keeps the form open.
                    SaveButton_ItemClick(Nothing, Nothing)

                    If isModified Then
                        e.Cancel = True
                        Exit Sub
                    End If

                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The order is permission checks, schema read, control collection, registration, bounds, field
    ''' reset, defaults, value lists, select query, then either a new-record title or a record load.
    ''' RecalcButton calls this handler again to reset the form to a blank new record.
    ''' </summary>
    Private Sub RecordForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try

            If Not MainMenuHelper.IsFeatureAllowed(159, CallerVerifier.GetString2(-1144247508)) Then
                ' verifico che abbia accesso alla tabella richiesta
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 159 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.isAccessDenied = True
                Me.Close()
            End If

            ' This check hides RecalcButton, and for a new record it also denies access.
            ' SaveRecord and OpenLookupButton_ItemClick repeat the same check before inserting.
            If Not MainMenuHelper.IsFeatureAllowed(159, CallerVerifier.GetString2(-1144247524)) Then
                RecalcButton.Visibility = BarItemVisibility.Never

                If Me.isNewRecord Then

                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 159 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.isAccessDenied = True
                    Me.Close()
                End If
            End If


            ' Only when SentinelValue equals 784512 and the first entry of FormLauncher.CodeChars
            ' matches the given string does the form warn and close.
            If MainMenuHelper.SentinelValue = 784512 Then
                If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If
            End If
            Me.Cursor = Cursors.WaitCursor

            Me.tableSchema = DataAccess2.GetTableSchema(tableName)

            ' A schema without fields shows an error, sets skipClosePrompt so that closing does
            ' not offer to save, and leaves the form.
            If tableSchema.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.skipClosePrompt = True
                Me.Close()
                Exit Sub
            End If

            keyField = CallerVerifier.GetString2(-1144101327)

            formControls = GridHelper.CollectFormControls(Me, tableSchema)

            ' salvo la form in una variabile per aprire le altre funzioni con un genitore fisso
            ServiceRegistry.SetRecordForm(Me)

            ' Pairs with SaveFormBounds in FormClosed. The parent offset below is applied
            ' afterwards, so it overrides the restored position.
            FormLauncher.RestoreFormBounds(Me, 810, 407)

            If offsetFromParent Then
                Me.Left = Me.callerForm.Left + 30
                Me.Top = Me.callerForm.Top + 30
            End If

            ' ClearFields and LoadDefaults assign editor values, which raise the change handlers,
            ' so isModified is reset only after both have run.
            InitializeRecordLookup()
            ClearFields()
            ConfigureButtons()
            LoadDefaults()
            isModified = False

            ' One blank entry per collected control; for example, 7 controls give three lists of 7
            ' strings each.
            Me.editedValues = DataAccess.CreateBlankStrings(Me.formControls.Count)
            Me.extraValues = DataAccess.CreateBlankStrings(Me.formControls.Count)
            Me.loadedValues = DataAccess.CreateBlankStrings(Me.formControls.Count)

            ' Built once per load and reused by LoadRecord on every navigation step.
            Me.selectQuery = SqlClauseBuilder.BuildArrayValueList(Me.tableName, Me.tableSchema.Fields, True)

            If isNewRecord Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142506159))
                SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
            Else
                SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                LoadRecord(recordId)
            End If

            UpdateMenuState()


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Clears the editors, reads the row whose keyField equals id into loadedValues, and pushes
    ''' those values into formControls. It then refreshes the title, captions and navigation
    ''' counter. Finally resets isModified, because filling the controls raises the change handlers.
    ''' </summary>
    Private Sub LoadRecord(ByVal id As Integer)

        Try
            ClearFields()
            Me.recordId = id
            Me.isNewRecord = False
            ' At this point TitleEdit is already cleared; UpdateTitle below rewrites the caption
            ' with the loaded title.
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142506192)) & CallerVerifier.GetString2(-1144118488) & TitleEdit.Text
            DataAccess2.FillControlsFromReader(Me.loadedValues, Me.selectQuery, Me.keyField, Me.recordId.ToString, String.Empty, 10, Nothing)
            ' Guards only the fill step, so tax and discount changes coming from the database do
            ' not recompute PriceEdit.
            isLoading = True
            GridHelper.FillControlValues(Nothing, Me, Me.formControls, Me.loadedValues)
            isLoading = False
            UpdateTitle()
            If Not Me.sourceView Is Nothing Then UpdateNavigationInfo()

        Catch ex As Exception

        Finally
            isModified = False
        End Try

    End Sub


    ''' <summary>
    ''' The position is FocusedRowHandle + 1, so handle 0 shows "1". The view's RowCount is
    ''' formatted into the record-count caption.
    ''' </summary>
    Private Sub UpdateNavigationInfo()
        Try

            If Me.sourceView Is Nothing Then
                RecordCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                PageCountItem.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                RecordCountItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), Me.sourceView.RowCount)
                PageCountItem.Caption = (Me.sourceView.FocusedRowHandle + 1).ToString
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Also calls RefreshCaptions, so every title refresh reruns its three scalar queries.
    ''' </summary>
    Private Sub UpdateTitle()
        Try
            Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142506192)) & CallerVerifier.GetString2(-1144118488) & TitleEdit.Text
            RefreshCaptions()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds three queries around recordId, each in the shared DataAccess.ControlTypeName. Two of
    ''' the results become counts on the DetailsButton and OpenChildButton captions, and the decimal
    ''' goes into ResultEdit, whose change handler recomputes the sum. For a new record the queries
    ''' run with recordId 0.
    ''' </summary>
    Public Sub RefreshCaptions()

        Try

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142506215) & Me.recordId.ToString & CallerVerifier.GetString2(-1142505807) & Me.recordId.ToString & CallerVerifier.GetString2(-1144253922)
            DetailsButton.Caption = CallerVerifier.GetString2(-1142505885) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString & CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142505918) & Me.recordId.ToString & CallerVerifier.GetString2(-1144100262)
            OpenChildButton.Caption = CallerVerifier.GetString2(-1142505984) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString & CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142505527) & Me.recordId.ToString & CallerVerifier.GetString2(-1144253922)
            ResultEdit.EditValue = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Delete and the status bar appear only for saved records. The navigation buttons appear when
    ''' either a grid or a view was supplied.
    ''' </summary>
    Private Sub ConfigureButtons()

        Try

            DeleteButton.Visibility = If(Not Me.isNewRecord, BarItemVisibility.Always, BarItemVisibility.Never)

            StatusBar.Visible = Not Me.isNewRecord

            If Me.sourceGrid Is Nothing And Me.sourceView Is Nothing Then
                SetNavigationVisible(False)
            Else
                SetNavigationVisible(True)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub SetNavigationVisible(ByVal visible As Boolean)

        Dim visibility As BarItemVisibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        FirstButton.Visibility = visibility
        PreviousButton.Visibility = visibility
        NextButton.Visibility = visibility
        LastButton.Visibility = visibility
        PageCountItem.Visibility = visibility
        RecordCountItem.Visibility = visibility

    End Sub

    ''' <summary>
    ''' Resets every editor and sets the lookup to DBNull. Setting TaxEdit and DiscountEdit to zero
    ''' also runs RecalcPrice, which gives a price of 0 × 0 = 0. isModified is cleared at the end
    ''' because each assignment raised a change handler.
    ''' </summary>
    Private Sub ClearFields()

        Try

            'azzero le caselle
            SummaryEdit.Text = String.Empty
            TitleEdit.Text = String.Empty
            TaxEdit.EditValue = 0.0
            DiscountEdit.EditValue = 0.0
            PriceEdit.EditValue = 0.0
            QuantityEdit.EditValue = 0.0
            NotesMemo.Text = String.Empty


            RecordLookup.EditValue = DBNull.Value

            isModified = False

            UpdateTitle()


        Catch ex As Exception
        End Try

    End Sub


#End Region

#Region "funzioni"


    ''' <summary>
    ''' Only for new records: the discount default comes from a lookup, and its change handler
    ''' recomputes the price.
    ''' </summary>
    Private Sub LoadDefaults()
        Try
            If Me.isNewRecord Then
                DiscountEdit.EditValue = DataAccess2.GetFloatByLookup(CallerVerifier.GetString2(-1142159797))
                RefreshCaptions()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Assembles the lookup's source query into Tag, choosing between two fragments from
    ''' DataAccess.IsDirty, and then binds RecordLookup with that text as its data source.
    ''' </summary>
    Private Sub InitializeRecordLookup()
        Try
            RecordLookup.Tag = CallerVerifier.GetString2(-1142505704) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1143014582), CallerVerifier.GetString2(-1143014145)) & CallerVerifier.GetString2(-1142521750) & CallerVerifier.GetString2(-1142521743) & CallerVerifier.GetString2(-1142521454) & CallerVerifier.GetString2(-1142272856) & CallerVerifier.GetString2(-1142272560) & CallerVerifier.GetString2(-1142272712) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144745948), False) & CallerVerifier.GetString2(-1144245995)

            GridHelper.BindSearchLookUpFromDatabase(RecordLookup, RecordLookup.Properties.View, RecordLookup.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)

        Catch ex As Exception
        End Try

    End Sub


#End Region

#Region "comandi"

    ''' <summary>
    ''' Checks the permission, then asks for confirmation with No as the default button; only Yes
    ''' proceeds. It runs a single delete statement keyed on recordId, and on success reloads the
    ''' list form and closes without a save prompt.
    ''' </summary>
    Private Sub DeleteButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteButton.ItemClick

        Try

            If Not MainMenuHelper.IsFeatureAllowed(159, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 159 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Dim deleteScripts = New List(Of String)

                deleteScripts.Add(CallerVerifier.GetString2(-1144253916) & Me.tableName & CallerVerifier.GetString2(-1144253943) & Me.recordId.ToString & CallerVerifier.GetString2(-1144253922))

                If DataAccess2.RunScriptsWithProgressAndSql(Me, deleteScripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                    ' Reloads the list so the deleted row disappears from it.
                    If Not ServiceRegistry.GetRecordGridForm9() Is Nothing Then ServiceRegistry.GetRecordGridForm9().ReloadGridState(Nothing, Nothing)

                    Me.skipClosePrompt = True

                    Me.isModified = False

                    Me.Close()
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ExitButton_ItemClick(ByVal sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExitButton.ItemClick

        Me.Close()

    End Sub
    Private Sub UpdateMenuState()
        Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub AfterSave()


    End Sub


    ''' <summary>
    ''' Clears isModified only when SaveRecord returns True, which the closing and navigation paths
    ''' rely on. The list form is reloaded only when one is registered.
    ''' </summary>
    Private Sub SaveButton_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles SaveButton.ItemClick

        If SaveRecord() Then

            Me.isModified = False

            If Not ServiceRegistry.GetRecordGridForm9() Is Nothing Then

                ServiceRegistry.GetRecordGridForm9().ReloadGridState(Nothing, Nothing)

                ' Navigation counts are refreshed only when the list in the RecordGridForm9 slot is open.
                If Not sourceView Is Nothing Then
                    UpdateNavigationInfo()
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Counts rows with a scalar query; a count of 4 returns False and a count of 5 or more returns
    ''' True. Any exception also returns True, which blocks the insert.
    ''' </summary>
    Private Function IsRecordLimitReached() As Boolean

        Try

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142521585)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            If count >= 5 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return True
        End Try

    End Function
    ''' <summary>
    ''' The Save button is disabled for the whole call and re-enabled in Finally on every return
    ''' path. A new record goes through the sentinel limit check, a permission check, insert SQL and
    ''' a transactional scalar that must return the new key. An existing record needs another
    ''' permission, pending edits and an update that affects at least one row.
    ''' </summary>
    Private Function SaveRecord() As Boolean

        Try


            SaveButton.Enabled = False

            If Not ValidateFields() Then
                Return False
            End If

            If Me.isNewRecord Then

                If MainMenuHelper.SentinelValue = 657893 Then
                    If IsRecordLimitReached() Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142521116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

                If Not MainMenuHelper.IsFeatureAllowed(159, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 159 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                sqlText = DataAccess2.BuildSaveSql(Me, Me.tableName, Me.keyField, Me.tableSchema, Me.formControls, Nothing, Nothing, String.Empty, String.Empty)


                ' An empty statement means nothing could be built, so a warning is shown and no
                ' database call is made.
                If sqlText = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Only a positive key counts as success; 0 or a negative value shows an error and
                ' leaves the form in new-record mode.
                Dim newId = DataAccess2.ExecuteScalarInTransaction(sqlText, True)
                If newId > 0 Then
                    Me.recordId = newId
                    Me.isNewRecord = False

                    SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))

                    Text = CallerVerifier.GetString2(-1142520878) & TitleEdit.Text

                    UpdateTitle()
                    ' The record now exists, so Delete and the status bar become visible.
                    ConfigureButtons()

                    Return True

                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else

                If Not MainMenuHelper.IsFeatureAllowed(159, CallerVerifier.GetString2(-1144251491)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 159 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' An unchanged existing record is not written; the user is told and False is
                ' returned.
                If Not isModified Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If


                ' The update is built from the values read at load time (loadedValues) and
                ' editedValues.
                sqlText = DataAccess2.BuildUpdateSql(Me, Me.tableName, Me.keyField, Me.tableSchema, Me.formControls, Me.recordId, Me.editedValues, Me.loadedValues, String.Empty, False, String.Empty)

                ' Zero affected rows shows a message and returns False.
                If DataAccess2.ExecuteNonQueryTransacted(sqlText) > 0 Then

                    AfterSave()

                    UpdateTitle()

                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                Return True

            End If

        Catch ex As Exception
            Return False
        Finally
            SaveButton.Enabled = True
        End Try

    End Function
    ''' <summary>
    ''' The title must be non-empty, and whitespace counts as text (two spaces have length 2). The
    ''' record lookup must also pass ValidateSearchLookUpEdit. Any exception returns False.
    ''' </summary>
    Private Function ValidateFields() As Boolean
        Try

            If TitleEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142995078)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If Not GridHelper.ValidateSearchLookUpEdit(RecordLookup, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142520903)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' With pending edits, Yes saves, Cancel returns, and No does nothing, so the form is not reset
    ''' in that call. Without pending edits the form becomes a blank new record.
    ''' </summary>
    Private Sub RecalcButton_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles RecalcButton.ItemClick
        Try

            If isModified Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If result = vbYes Then
                    SaveButton_ItemClick(Nothing, Nothing)
                ElseIf result = vbCancel Then
                    Return
                End If

            Else

                Me.isNewRecord = True
                Me.recordId = 0
                ' Rerunning the Load handler repeats the permission checks, schema read, lookup
                ' binding and registration.
                RecordForm_Load(Nothing, Nothing)

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returning True lets navigation proceed. Yes validates and saves and succeeds only if the
    ''' save cleared isModified. No returns True, and the next LoadRecord overwrites the edits.
    ''' Cancel returns False.
    ''' </summary>
    Private Function ConfirmPendingChanges() As Boolean
        Try

            If Not isModified Then
                Return True
            End If

            Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                If Not ValidateFields() Then
                    Return False
                End If

                SaveButton_ItemClick(Nothing, Nothing)

                Return Not isModified
            ElseIf result = vbNo Then
                Return True
            ElseIf result = vbCancel Then
                Return False
            End If

        Catch ex As Exception
        End Try

    End Function
    Private Sub FirstButton_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles FirstButton.ItemClick

        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        ' Focuses the view's first row and reads its key column; a result of -1 leaves the current
        ' record in place.
        Me.navigatedId = GridHelper.FocusFirstRowAndGetInt(Me.sourceView, CallerVerifier.GetString2(-1144101327))

        If Me.navigatedId > -1 Then
            LoadRecord(Me.navigatedId)
        End If
    End Sub

    Private Sub PreviousButton_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles PreviousButton.ItemClick

        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        ' Moves the view's focus back one row and returns that row's key, or -1, in which case
        ' nothing reloads.
        Me.navigatedId = GridHelper.MoveToPreviousRowValue(Me.sourceView, CallerVerifier.GetString2(-1144101327))

        If Me.navigatedId > -1 Then
            LoadRecord(Me.navigatedId)
        End If

    End Sub


    Private Sub NextButton_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles NextButton.ItemClick

        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        ' Moves the view's focus forward one row; the same -1 rule applies.
        Me.navigatedId = GridHelper.MoveToNextRowValue(Me.sourceView, CallerVerifier.GetString2(-1144101327))

        If Me.navigatedId > -1 Then
            LoadRecord(Me.navigatedId)
        End If

    End Sub
    Private Sub LastButton_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles LastButton.ItemClick

        If Not ConfirmPendingChanges() Then
            Exit Sub
        End If

        ' Focuses the last row and reads its key; the same -1 rule applies.
        Me.navigatedId = GridHelper.FocusLastRowAndGetInt(Me.sourceView, CallerVerifier.GetString2(-1144101327))

        If Me.navigatedId > -1 Then
            LoadRecord(Me.navigatedId)
        End If

    End Sub


    Private Sub HelpButton_ItemClick(ByVal sender As Object, e As ItemClickEventArgs) Handles HelpButton.ItemClick

        FormLauncher.OpenTextPreview(Me, String.Empty, CallerVerifier.GetString2(-1143609854), String.Empty)

    End Sub

#End Region

#Region "KeyEvent"

    ''' <summary>
    ''' F5 runs recalc, F6 runs save and F7 runs delete, each through the same handler its button
    ''' uses.
    ''' </summary>
    Private Sub RecordForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then RecalcButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteButton_ItemClick(Nothing, Nothing)
    End Sub
#End Region

#Region "sistema Task "
    ''' <summary>
    ''' Runs on every popup: it hides the first grid column and fits the remaining columns to the
    ''' popup.
    ''' </summary>
    Private Sub RecordLookup_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles RecordLookup.Popup

        RecordLookup.Properties.View.Columns(0).Visible = False
        RecordLookup.Properties.BestFitMode = BestFitMode.BestFitResizePopup
        RecordLookup.Properties.View.BestFitColumns()

    End Sub


    ''' <summary>
    ''' PriceEdit becomes discount times tax, multiplied from the editor texts by Visual Basic's
    ''' implicit conversion; for example, "2" and "3" give 6. Non-numeric text throws, the exception
    ''' is caught, and the price stays unchanged. Setting PriceEdit also marks the form modified
    ''' before the sum is refreshed.
    ''' </summary>
    Private Sub RecalcPrice()
        Try
            If isLoading Then Exit Sub
            PriceEdit.Text = System.Convert.ToDecimal((DiscountEdit.Text * TaxEdit.Text))
            RecalcSum()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The sum adds price, result and quantity, each parsed by ParseRoundedDecimal with 8; for
    ''' example, 6 + 1.5 + 2 gives 9.5. A parse failure writes a fixed string instead.
    ''' </summary>
    Public Sub RecalcSum()
        Try
            SumEdit.Text = AppHelper.ParseRoundedDecimal(PriceEdit.Text, 8) +
                AppHelper.ParseRoundedDecimal(ResultEdit.Text, 8) +
                AppHelper.ParseRoundedDecimal(QuantityEdit.Text, 8)
        Catch ex As Exception
            SumEdit.Text = CallerVerifier.GetString2(-1144099316)
        End Try

    End Sub
    Private Sub TitleEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TitleEdit.EditValueChanged
        isModified = True
    End Sub

    Private Sub RecordLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RecordLookup.EditValueChanged
        isModified = True
    End Sub

    ''' <summary>
    ''' A tax change both flags the form and recomputes the price.
    ''' </summary>
    Private Sub TaxEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TaxEdit.EditValueChanged
        isModified = True

        RecalcPrice()

    End Sub

    Private Sub DiscountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DiscountEdit.EditValueChanged
        isModified = True
        RecalcPrice()

    End Sub

    Private Sub PriceEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PriceEdit.EditValueChanged
        isModified = True
    End Sub

    ''' <summary>
    ''' Quantity feeds only the sum, not the price.
    ''' </summary>
    Private Sub QuantityEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles QuantityEdit.EditValueChanged
        isModified = True
        RecalcSum()
    End Sub

    Private Sub NotesMemo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NotesMemo.EditValueChanged
        isModified = True
    End Sub
    ''' <summary>
    ''' If the lookup holds a valid selection, a grid opens at that value; otherwise the lookup
    ''' picker opens.
    ''' </summary>
    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SearchButton.Click
        Try

            If GridHelper.ValidateSearchLookUpEdit(RecordLookup, String.Empty, False, False) Then
                FormLauncher.OpenRepositoryLookUpGrid(Me, RecordLookup.EditValue, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, RecordLookup)
            Else
                FormLauncher.OpenRepositoryLookUp(Me, Nothing, RecordLookup)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub RecordLookup_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles RecordLookup.DoubleClick
        SearchButton_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' After a permission check and confirmation, the form is forced into new-record mode and
    ''' saved, so the current field values are inserted as a new row. On success SaveRecord sets
    ''' isNewRecord to False and adopts the new key, so the form then shows the copy. On failure the
    ''' previous mode is restored. isCopying is cleared in Finally.
    ''' </summary>
    Private Sub OpenLookupButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles OpenLookupButton.ItemClick
        Try
            If Not MainMenuHelper.IsFeatureAllowed(159, CallerVerifier.GetString2(-1144247524)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 159 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142521018)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1142520741)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144196496)), TranslationModule.Translate(CallerVerifier.GetString2(-1144196177)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                isCopying = True
                Dim wasNewRecord As Boolean = isNewRecord
                isNewRecord = True
                SaveButton_ItemClick(Nothing, Nothing)
                ' A failed save leaves the form on the record it had before the copy.
                If isNewRecord Then isNewRecord = wasNewRecord
            Else
                Exit Sub
            End If
        Catch ex As Exception
        Finally
            isCopying = False
        End Try
    End Sub

    ''' <summary>
    ''' Works only for a saved record. It activates an owned list form if one is already open, and
    ''' otherwise creates one keyed on recordId as an owned form, so it closes with this form. The
    ''' splash is closed in Finally on every path.
    ''' </summary>
    Private Sub OpenChildButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles OpenChildButton.ItemClick

        Try

            If Me.recordId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144863830)) Then
                    Dim listForm As New RecordListForm10(CallerVerifier.GetString2(-1143949782), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144863824)) & TitleEdit.Text, Me.recordId, True, True, True, Nothing)

                    Me.AddOwnedForm(listForm)
                    listForm.Show()
                End If
            End If
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' ResultEdit is written by RefreshCaptions; this handler keeps the sum in step without marking
    ''' the form modified.
    ''' </summary>
    Private Sub ResultEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ResultEdit.EditValueChanged
        RecalcSum()

    End Sub

    ''' <summary>
    ''' Works only for a saved record: it opens the report designer with a query filtered twice on
    ''' recordId and a caption built from the title.
    ''' </summary>
    Private Sub DetailsButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DetailsButton.ItemClick
        If Me.recordId > 0 Then
            FormLauncher.ShowReportDesigner(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142520400)) & TitleEdit.Text,
                                CallerVerifier.GetString2(-1142520475) & Me.recordId.ToString & CallerVerifier.GetString2(-1142505807) &
                                Me.recordId.ToString & CallerVerifier.GetString2(-1144051193))
        End If
    End Sub

#End Region

End Class
