' Edits one master record and a grid of detail rows linked to it by the master's key. Load reads
' both table schemas and collects the bound controls. It then either prepares a blank record or
' calls LoadRecord, which fills the controls, reloads the detail grid and refreshes the count
' captions on the related buttons. Edit handlers raise isModified, and the New, navigation and
' close paths go through ConfirmPendingChanges or the closing prompt, so pending edits can be
' saved first. SaveRecord inserts or updates the master row. Detail rows are saved separately and
' need parentKeyValues, which is filled only once a master key exists.
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm33

#Region "Değişkenler"
    ''' <summary>
    ''' Chooses between the insert and update paths in SaveRecord and hides delete and the bottom
    ''' bar while True; a successful insert sets it back to False.
    ''' </summary>
    Private isNewRecord As Boolean                                         'Yeni kayıtmı
    Private tableName As String = CallerVerifier.GetString2(-1144025244)    'Kayıt edilecek tablo adı
    ''' <summary>
    ''' Master table schema; Load closes the form when its Fields comes back as Nothing.
    ''' </summary>
    Private tableInfo As ProcessingState.ColumnLists = Nothing              'Kayıt edilecek tablo bilgileri
    ''' <summary>
    ''' The order of these controls sets the index into newValues, oldValues and loadedValues, which
    ''' Load sizes to this list's count.
    ''' </summary>
    Private formControls As New List(Of Control)                           'Form'a bağlı alanlar
    Private saveSql As String
    Private keyColumn As String
    Private selectColumns As String
    ''' <summary>
    ''' Master key of the shown record; 0 means nothing is saved yet, and a successful insert
    ''' replaces it with the new key.
    ''' </summary>
    Private recordId As Integer = 0                                        'İmleç kayıt numarası
    Private oldValues As New List(Of String)                               'Eski değer
    Private newValues As New List(Of String)                               'Yeni değer
    ''' <summary>
    ''' Values read from the database for the current record, in selectColumns order; BuildUpdateSql
    ''' compares newValues against them.
    ''' </summary>
    Private loadedValues As New List(Of String)
    ''' <summary>
    ''' Key returned by the navigation helpers; only values above -1 cause a load.
    ''' </summary>
    Private focusedRecordId As Integer
    ''' <summary>
    ''' When True, Load places the form 30 pixels right of and below ownerForm, so ownerForm must
    ''' then be supplied.
    ''' </summary>
    Private offsetFromOwner As Boolean
    Private ownerForm As Form                                              'Bağlı form nesnesi
    ''' <summary>
    ''' Set before closes that must skip the unsaved-changes prompt, such as after a delete or a
    ''' failed schema read.
    ''' </summary>
    Private skipClosingPrompt As Boolean = False
    Private listGrid As GridControl                                        'Açık pencerede view edilen GridControl tablosu
    Private listTableName As String                                        'Açık pencere için view edilen grid tablosunun adı
    Private countLabel As ToolStripLabel
    ''' <summary>
    ''' Raised by every editor's EditValueChanged handler, so code that fills controls must clear it
    ''' afterwards.
    ''' </summary>
    Private isModified As Boolean
    Private listView As GridView
    ''' <summary>
    ''' True only while GridHelper.FillControlValues copies loaded values into the controls.
    ''' </summary>
    Private isLoading As Boolean
    Private currentRow As DataRow
    Private detailTableName As String = CallerVerifier.GetString2(-1144025227)
    Private detailTableInfo As ProcessingState.ColumnLists = Nothing
    Private detailSelectSql As String
    Private detailQuery As String
    Private detailWhereSql As String
    Private detailExtra As String
    Private detailKeyColumn As String = CallerVerifier.GetString2(-1144101327)

    Private detailOldValues As New List(Of String)
    Private detailNewValues As New List(Of String)
    ''' <summary>
    ''' Keys of detail rows removed from the grid but not yet deleted in the database; applied by
    ''' SaveDetailRows and cleared on every detail reload.
    ''' </summary>
    Private deletedDetailIds As New List(Of String)
    Private detailVisibleColumns As New List(Of String)
    Private extraList As New List(Of String)
    Private detailExcludedColumns As New List(Of String)
    ''' <summary>
    ''' Holds the master key as text for detail saving; an empty list means the master row is
    ''' unsaved and blocks SaveDetailRowsButton.
    ''' </summary>
    Private parentKeyValues As New List(Of String)

    ''' <summary>
    ''' A single repository instance, bound and added to the detail grid again on each
    ''' RefreshDetails.
    ''' </summary>
    Private detailLookUpRepository As New RepositoryItemLookUpEdit
    Private parentRepositorySearchLookUp As RepositoryItemSearchLookUpEdit
    Private isDetailsLoaded As Boolean = False
    Private isRecordLoaded As Boolean = False
    Private parentSearchLookUp As SearchLookUpEdit
    Private isSavingAsNew As Boolean = False
    ''' <summary>
    ''' Set when the feature check fails in Load, so FormClosing closes at once without the save
    ''' prompt.
    ''' </summary>
    Private isClosingForced As Boolean = False
#End Region

    ''' <summary>
    ''' Only stores its arguments; schema reads, control collection and record loading all happen in
    ''' the Load handler.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean, Optional ByVal id As Integer = 0, Optional ByVal offsetFromParent As Boolean = False, Optional ByVal parentForm As Form = Nothing, Optional ByVal grid As GridControl = Nothing, Optional ByVal gridTableName As String = "", Optional ByVal label As ToolStripLabel = Nothing, Optional ByVal view As GridView = Nothing, Optional ByVal repositorySearchLookUp As RepositoryItemSearchLookUpEdit = Nothing, Optional ByVal searchLookUp As SearchLookUpEdit = Nothing)
        InitializeComponent()
        isNewRecord = isNew
        recordId = id
        parentSearchLookUp = searchLookUp
        parentRepositorySearchLookUp = repositorySearchLookUp
        offsetFromOwner = offsetFromParent
        ownerForm = parentForm
        listGrid = grid
        listTableName = gridTableName
        countLabel = label
        listView = view
    End Sub

    ''' <summary>
    ''' On close, stores the window bounds and refreshes the caller's search lookups so they pick up
    ''' saved changes. It also clears the registered instance. Errors are ignored so closing cannot
    ''' fail.
    ''' </summary>
    Private Sub RecordGridForm33_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If parentSearchLookUp IsNot Nothing Then GridHelper.RefreshSearchLookUpValue(parentSearchLookUp)
            If parentRepositorySearchLookUp IsNot Nothing Then GridHelper.InitSearchLookUpRepository(parentRepositorySearchLookUp)
            ServiceRegistry.SetRecordGridForm33(CType(Nothing, RecordGridForm33))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Yes validates and saves, and the close is cancelled while isModified is still True after the
    ''' save, which is the case when saving failed. No closes and drops the edits, and Cancel keeps
    ''' the form open. Forced or skipped closes bypass all of this.
    ''' </summary>
    Private Sub RecordGridForm33_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If isClosingForced Then Exit Sub
            If skipClosingPrompt Then Exit Sub
            If isModified Then
                Dim dr As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dr = DialogResult.Yes Then
                    If Not ValidateInputs() Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    SaveButton_ItemClick(Nothing, Nothing)
                    If isModified Then e.Cancel = True
                ElseIf dr = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs once on open and again from NewRecordButton, so each step here must be safe to repeat
    ''' on the same instance.
    ''' </summary>
    Private Sub RecordGridForm33_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If feature 158 is not allowed, the splash is closed, the feature number is shown
            ' with AppHelper.AppInfo, and the form is closed without a prompt.
            If Not MainMenuHelper.IsFeatureAllowed(158, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(158) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                isClosingForced = True
                Close()
            End If
            ' Shows a warning and closes the form when SentinelValue is 784512 and the first code
            ' character matches the expected text.
            If MainMenuHelper.SentinelValue = 784512 Then
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Close()
                End If
            End If
            Cursor = Cursors.WaitCursor
            ' The master schema drives control collection, the select column list and the update
            ' SQL, so nothing further can run when it has no fields.
            tableInfo = DataAccess2.GetTableSchema(tableName)
            If tableInfo.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosingPrompt = True
                Close()
                Exit Sub
            End If
            keyColumn = CallerVerifier.GetString2(-1144101327)
            formControls = GridHelper.CollectFormControls(Me, tableInfo)
            ' Registers this instance in ServiceRegistry; FormClosed clears the registration
            ' again.
            ServiceRegistry.SetRecordGridForm33(Me)
            detailTableInfo = DataAccess2.GetTableSchema(detailTableName)
            ' Applies a layout value to four detail columns. SetDetailColumnWidths sizes the same
            ' four columns, and ValidateRow requires three of them.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), detailTableInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), detailTableInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144246849), detailTableInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), detailTableInfo)
            ' The list is cleared first because Load can run again; without this the excluded
            ' column would be added twice.
            detailExcludedColumns.Clear()
            detailExcludedColumns.Add(CallerVerifier.GetString2(-1144246894))
            ' Detail value buffers get one slot per detail field for use by SaveModifiedGridRows.
            detailOldValues = DataAccess.CreateBlankStrings(detailTableInfo.Fields.Count)
            detailNewValues = DataAccess.CreateBlankStrings(detailTableInfo.Fields.Count)
            ' Restores saved bounds, with 836 by 455 as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 836, 455)
            If offsetFromOwner Then
                Left = ownerForm.Left + 30
                Top = ownerForm.Top + 30
            End If
            ' Order matters here. ClearFields empties the editors and resets isModified.
            ' InitNewRecord then puts today's date on a new record. The value lists are sized only
            ' after formControls is final.
            PrepareForm()
            ClearFields()
            SetMenuVisibility()
            InitNewRecord()
            newValues = DataAccess.CreateBlankStrings(formControls.Count)
            oldValues = DataAccess.CreateBlankStrings(formControls.Count)
            loadedValues = DataAccess.CreateBlankStrings(formControls.Count)
            ' Builds the column list that LoadRecord passes to FillControlsFromReader, so the
            ' order of loadedValues follows tableInfo.Fields.
            selectColumns = SqlClauseBuilder.BuildArrayValueList(tableName, tableInfo.Fields, True)
            If isNewRecord Then
                Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142510517))
                SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
            Else
                SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                LoadRecord(recordId)
            End If
            FinishLoading()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading failed, so captions are translated and the cursor is restored
            ' in every case.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Loads the master row for id into the controls and then reloads the detail grid and the
    ''' counts. Errors are swallowed, and the Finally still clears isModified.
    ''' </summary>
    Private Sub LoadRecord(ByVal id As Integer)
        Try
            isDetailsLoaded = False
            isRecordLoaded = True
            ' ClearFields runs before recordId changes, so it refreshes details for the previous
            ' key; RefreshDetails below then loads them for the new key.
            ClearFields()
            parentKeyValues.Clear()
            recordId = id
            ' A key of 0 or less leaves parentKeyValues empty, which keeps detail rows from being
            ' saved.
            If id > 0 Then parentKeyValues.Add(CStr(id))
            ' Reads the row whose keyColumn equals recordId into loadedValues, one string per
            ' selected column.
            DataAccess2.FillControlsFromReader(loadedValues, selectColumns, keyColumn, CInt(recordId.ToString), String.Empty, 10, Nothing)
            isLoading = True
            ' Copies loadedValues into formControls by index. This fires the EditValueChanged
            ' handlers, and the Finally below undoes their isModified changes.
            GridHelper.FillControlValues(0, Me, formControls, loadedValues)
            isLoading = False
            ' The caption is a fixed prefix followed by the serial shown in SerialTextEdit.
            Text = CallerVerifier.GetString2(-1142510510) & SerialTextEdit.Text
            RefreshDetails()
            If listView IsNot Nothing Then UpdateRecordCounter()
        Catch
        Finally
            ' Clears the flag raised while the controls were filled, so a record that has just
            ' loaded counts as unchanged.
            isModified = False
        End Try
    End Sub
    ''' <summary>
    ''' Shows the list view's row count and the 1-based position of its focused row; a focused
    ''' handle of 4 shows position 5.
    ''' </summary>
    Private Sub UpdateRecordCounter()
        Try
            If listView Is Nothing Then
                ' Without a list view, the count caption gets a fixed suffix and the position gets
                ' a placeholder.
                RecordCountStaticItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246595)
                PositionStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                RecordCountStaticItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144246646), listView.RowCount)
                PositionStaticItem.Caption = (listView.FocusedRowHandle + 1).ToString
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the detail grid to the rows whose parent key equals recordId.
    ''' </summary>
    Private Sub LoadDetailRows()
        Try
            ' Clearing here means deletions still pending from an earlier record are never sent
            ' for the new one.
            deletedDetailIds.Clear()
            detailSelectSql = CallerVerifier.GetString2(-1142510559)
            detailWhereSql = CallerVerifier.GetString2(-1144246698) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
            ' JoinNonEmpty joins the select and where parts, and the query result becomes the
            ' grid's DataSource.
            detailQuery = DataAccess.JoinNonEmpty(detailSelectSql, detailWhereSql, String.Empty)
            DetailGridControl.DataSource = DataAccess2.FillDataTable(detailQuery, CallerVerifier.GetString2(-1144099859))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' An Integer always turns into at least one digit, so the first branch runs on each call, with
    ''' recordId 0 for a new record as well.
    ''' </summary>
    Private Sub RefreshDetails()
        Try
            If recordId.ToString.Length > 0 Then
                LoadDetailRows()
                ' The layout is applied before the lookup is bound and the widths are set, because
                ' those steps look up columns the layout creates.
                GridHelper.ApplyColumnLayout(DetailGridView, detailTableInfo, detailVisibleColumns)
                BindDetailLookUp()
                SetDetailColumnWidths()
                UpdateRelatedCounts()
            Else
                DetailGridControl.DataSource = Nothing
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The key column is frozen on the left and hidden. The four data columns get widths of 120,
    ''' 150, 120 and 80 pixels. If a column is missing, the Catch skips every width after it.
    ''' </summary>
    Private Sub SetDetailColumnWidths()
        Try
            DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DetailGridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 120
            DetailGridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 150
            DetailGridView.Columns(CallerVerifier.GetString2(-1144233979)).Width = 120
            DetailGridView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 80
        Catch
        End Try
    End Sub
    Private Sub BindDetailLookUp()
        Try
            ' The Tag holds the lookup source text put together from its parts, and the next call
            ' reads it back from the Tag.
            detailLookUpRepository.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            ' Fills the lookup with a key column and a display column, then makes it the cell
            ' editor of the third detail column set up in Load.
            GridHelper.BindRepositoryLookUpFromFile(detailLookUpRepository, CStr(detailLookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            DetailGridControl.RepositoryItems.Add(detailLookUpRepository)
            DetailGridView.Columns(CallerVerifier.GetString2(-1144233979)).ColumnEdit = detailLookUpRepository
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs four scalar count queries, each filtered by recordId, and writes each result into a
    ''' button caption as label, separator, count and closing text. With recordId 0 on a new record,
    ''' the counts refer to key 0.
    ''' </summary>
    Private Sub UpdateRelatedCounts()
        Try
            ' DataAccess.ControlTypeName is shared static text, reused here as a buffer for each
            ' query before it is run.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142510084) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
            Dim i As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            ReferenceDataButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142510400)) & CallerVerifier.GetString2(-1144066716) & i.ToString & CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144245291) & recordId.ToString & CallerVerifier.GetString2(-1144245359)
            i = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            EditDialogButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) & CallerVerifier.GetString2(-1144066716) & i.ToString & CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142510145) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
            i = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            ReportButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144223961)) & CallerVerifier.GetString2(-1144066716) & i.ToString & CallerVerifier.GetString2(-1144100262)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142510213) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
            i = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            PrintPreviewButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143681872)) & CallerVerifier.GetString2(-1144066716) & i.ToString & CallerVerifier.GetString2(-1144100262)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SetMenuVisibility()
        Try
            ' A new record has nothing to delete, so the delete button and bottom bar appear only
            ' for saved records.
            DeleteRecordButton.Visibility = If(isNewRecord, BarItemVisibility.Never, BarItemVisibility.Always)
            BottomBar.Visible = Not isNewRecord

            ' Navigation shows when either a list grid or a list view was passed in, although the
            ' move handlers work on listView.
            If listGrid Is Nothing And listView Is Nothing Then
                SetNavigationVisible(False)
            Else
                SetNavigationVisible(True)
            End If
        Catch
        End Try
    End Sub
    Private Sub SetNavigationVisible(ByVal visible As Boolean)
        FirstRecordButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        PreviousRecordButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        NextRecordButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        LastRecordButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        PositionStaticItem.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        RecordCountStaticItem.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub
    ''' <summary>
    ''' Empties the five master editors and resets isModified after them, because each assignment
    ''' fires a handler that raises it. It then reloads details for the current recordId.
    ''' </summary>
    Private Sub ClearFields()
        Try
            RecordDateEdit.Text = String.Empty
            NameTextEdit.Text = String.Empty
            SerialTextEdit.Text = String.Empty
            NotesMemoEdit.Text = String.Empty
            ImagePathTextEdit.Text = String.Empty
            isModified = False
            DetailGridControl.DataSource = Nothing
            RefreshDetails()
        Catch
        End Try
    End Sub
    Private Sub InitNewRecord()
        Try
            If isNewRecord Then
                ' Only new records get today's date. The count captions are refreshed for recordId
                ' 0.
                RecordDateEdit.Text = AppHelper.GetTodayShortDate()
                UpdateRelatedCounts()
            End If
        Catch
        End Try
    End Sub
    Private Sub PrepareForm()
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes, three delete statements keyed by recordId run as one batch, the first against
    ''' tableName. On success, a registered list form refreshes its filters and this form closes
    ''' without prompting. No and Cancel do nothing.
    ''' </summary>
    Private Sub DeleteRecordButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteRecordButton.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim batch_command As List(Of String) = New List(Of String)
                batch_command.Add(CallerVerifier.GetString2(-1144253916) & tableName & CallerVerifier.GetString2(-1144253943) & recordId.ToString & CallerVerifier.GetString2(-1144253922))
                batch_command.Add(CallerVerifier.GetString2(-1142510299) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
                batch_command.Add(CallerVerifier.GetString2(-1144253486) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
                ' The form closes only when this call reports success, so a failed batch leaves
                ' the record open.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, batch_command, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    If ServiceRegistry.GetRecordGridForm52() IsNot Nothing Then ServiceRegistry.GetRecordGridForm52().RefreshGridFilters(Nothing, Nothing)
                    skipClosingPrompt = True
                    isModified = False
                    Close()
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Goes through FormClosing, so pending edits still raise the save prompt.
    ''' </summary>
    Private Sub CloseButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CloseButton.ItemClick
        Close()
    End Sub
    Private Sub FinishLoading()
        Try
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AfterUpdate()
    End Sub
    ''' <summary>
    ''' Both the toolbar and the close and navigation prompts use this handler. Callers check
    ''' isModified afterwards to see whether the save worked. After a save, the registered grid list
    ''' form is refreshed through its own menu handler.
    ''' </summary>
    Private Sub SaveButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveButton.ItemClick
        If SaveRecord() Then
            isModified = False
            If ServiceRegistry.GetGridListForm() IsNot Nothing Then
                ServiceRegistry.GetGridListForm().BarSubItem1_Copy_ItemClick(Nothing, Nothing)
                If listView IsNot Nothing Then UpdateRecordCounter()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts existing rows with a scalar query; a count of 9 still allows an insert, while 10 or
    ''' more blocks it. If the query fails, the limit is treated as reached, so the insert is
    ''' refused.
    ''' </summary>
    Private Function IsRecordLimitReached() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144252867)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count >= 10 Then Return True
            Return False
        Catch
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the insert or update went through. The save button is disabled for the
    ''' whole call and re-enabled in Finally, including on early returns and exceptions.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            SaveButton.Enabled = False
            If Not ValidateInputs() Then Return False
            If isNewRecord Then
                ' The record-count limit applies only to inserts, and only while SentinelValue is
                ' 657893.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If IsRecordLimitReached() Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144252570)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
                ' Builds the insert from formControls and adds one extra column whose value is
                ' DataAccess.AppDataFolderName. An empty result means no statement could be built.
                saveSql = CStr(DataAccess2.BuildSaveSql(Me, tableName, keyColumn, tableInfo, formControls, New List(Of String)(New String() {CallerVerifier.GetString2(-1142129178)}), New List(Of String)(New String() {DataAccess.AppDataFolderName}), String.Empty, String.Empty))
                If saveSql = String.Empty Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' The insert returns the new key; any value of 0 or less is treated as failure and
                ' reported.
                Dim newId As Integer = DataAccess2.ExecuteScalarInTransaction(saveSql, True)
                If newId > 0 Then
                    ' The form becomes an existing record. The new key is stored for detail
                    ' saving, the menus switch to update mode and details are reloaded for the new
                    ' key.
                    recordId = newId
                    parentKeyValues.Clear()
                    parentKeyValues.Add(CStr(newId))
                    isNewRecord = False
                    SaveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                    Text = CallerVerifier.GetString2(-1142509856) & SerialTextEdit.Text
                    RefreshDetails()
                    SetMenuVisibility()
                    Return True
                End If
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' Updates run only when something was edited; otherwise an info message is shown and
            ' False is returned.
            If Not isModified Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' BuildUpdateSql gets newValues and loadedValues along with recordId to build the
            ' statement.
            saveSql = CStr(DataAccess2.BuildUpdateSql(Me, tableName, keyColumn, tableInfo, formControls, recordId, newValues, loadedValues, String.Empty, False, String.Empty))
            If DataAccess2.ExecuteNonQueryTransacted(saveSql) > 0 Then
                AfterUpdate()
                RefreshDetails()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            SaveButton.Enabled = True
        End Try
    End Function
    ''' <summary>
    ''' Checks in order that the date is valid, the name is not empty and the serial is not empty.
    ''' The first failed check shows its message and returns False. An exception also returns False.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Try
            If Not IsDate(RecordDateEdit.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If NameTextEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144843850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If SerialTextEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142509835)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Resets to an unsaved record and runs the whole Load handler again. That re-reads schemas,
    ''' recollects controls and resizes the value lists.
    ''' </summary>
    Private Sub NewRecordButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NewRecordButton.ItemClick
        Try
            If Not ConfirmPendingChanges() Then Exit Sub
            isNewRecord = True
            recordId = 0
            RecordGridForm33_Load(Nothing, Nothing)
        Catch
        End Try
    End Sub
    Private Sub NotesMemoEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NotesMemoEdit.EditValueChanged
        isModified = True
    End Sub
    Private Sub RecordDateEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RecordDateEdit.EditValueChanged
        isModified = True
    End Sub
    ''' <summary>
    ''' Returns True when the caller may discard the current record. Yes saves first and continues
    ''' only if the save cleared isModified, and No continues without saving. Cancel, a failed
    ''' validation, any other result or an exception return False.
    ''' </summary>
    Private Function ConfirmPendingChanges() As Boolean
        Try
            If Not isModified Then Return True
            Dim dr As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dr = DialogResult.Yes Then
                If Not ValidateInputs() Then Return False
                SaveButton_ItemClick(Nothing, Nothing)
                Return Not isModified
            End If
            If dr = DialogResult.No Then Return True
            If dr = DialogResult.Cancel Then Return False
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Each move first confirms pending changes. The grid helper then moves the list view's focus
    ''' and returns the key of the newly focused row, and that row is loaded.
    ''' </summary>
    Private Sub FirstRecordButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FirstRecordButton.ItemClick
        If Not ConfirmPendingChanges() Then Exit Sub
        focusedRecordId = GridHelper.FocusFirstRowAndGetInt(listView, CallerVerifier.GetString2(-1144101327))
        If focusedRecordId > -1 Then LoadRecord(focusedRecordId)
    End Sub
    Private Sub PreviousRecordButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PreviousRecordButton.ItemClick
        If Not ConfirmPendingChanges() Then Exit Sub
        focusedRecordId = GridHelper.MoveToPreviousRowValue(listView, CallerVerifier.GetString2(-1144101327))
        If focusedRecordId > -1 Then LoadRecord(focusedRecordId)
    End Sub
    Private Sub NextRecordButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NextRecordButton.ItemClick
        If Not ConfirmPendingChanges() Then Exit Sub
        focusedRecordId = GridHelper.MoveToNextRowValue(listView, CallerVerifier.GetString2(-1144101327))
        If focusedRecordId > -1 Then LoadRecord(focusedRecordId)
    End Sub
    Private Sub LastRecordButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles LastRecordButton.ItemClick
        If Not ConfirmPendingChanges() Then Exit Sub
        focusedRecordId = GridHelper.FocusLastRowAndGetInt(listView, CallerVerifier.GetString2(-1144101327))
        If focusedRecordId > -1 Then LoadRecord(focusedRecordId)
    End Sub
    Private Sub NameTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NameTextEdit.EditValueChanged
        isModified = True
    End Sub
    Private Sub SerialTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SerialTextEdit.EditValueChanged
        isModified = True
    End Sub
    Private Sub TemplateReportButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles TemplateReportButton.ItemClick
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub
    ''' <summary>
    ''' F5 to F7 call the same handlers as the New, Save and Delete buttons. F9 shows the feature
    ''' number.
    ''' </summary>
    Private Sub RecordGridForm33_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F5 Then NewRecordButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = System.Windows.Forms.Keys.F6 Then SaveButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = System.Windows.Forms.Keys.F7 Then DeleteRecordButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = System.Windows.Forms.Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(158), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub ReportButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReportButton.ItemClick
        ' Opens only for a saved record, with a caption that includes the serial and a filter
        ' built from recordId.
        If recordId > 0 Then FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142509934)) & SerialTextEdit.Text, CallerVerifier.GetString2(-1142510011) & recordId.ToString & CallerVerifier.GetString2(-1144245696))
    End Sub
    Private Sub PrintPreviewButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewButton.ItemClick
        If recordId > 0 Then FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142510060)) & SerialTextEdit.Text, CallerVerifier.GetString2(-1142509613) & recordId.ToString & CallerVerifier.GetString2(-1144245696), False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' The new row exists only in the grid until SaveDetailRowsButton stores it.
    ''' </summary>
    Private Sub AddDetailRowButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddDetailRowButton.Click
        DetailGridView.AddNewRow()
    End Sub
    Private Sub DeleteDetailRowButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteDetailRowButton.Click
        Try
            ' Only Yes goes on. Selected rows leave the grid and their keys go into
            ' deletedDetailIds, and the database delete happens on the next detail save.
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DetailGridView, deletedDetailIds, detailKeyColumn)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Delete in the detail grid follows the same confirm-and-collect steps as
    ''' DeleteDetailRowButton.
    ''' </summary>
    Private Sub DetailGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DetailGridView.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DetailGridView, deletedDetailIds, detailKeyColumn)
        End If
    End Sub
    ''' <summary>
    ''' Detail rows need a saved master, so an empty parentKeyValues shows an error instead of
    ''' saving.
    ''' </summary>
    Private Sub SaveDetailRowsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveDetailRowsButton.Click
        If parentKeyValues.Count = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144785165)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' CloseEditor commits the cell being edited. UpdateCurrentRow then runs ValidateRow,
            ' and the rows are saved only if the current row passes.
            DetailGridView.CloseEditor()
            If DetailGridView.UpdateCurrentRow() Then SaveDetailRows(True)
        End If
    End Sub
    ''' <summary>
    ''' SaveModifiedGridRows writes changed rows, new rows linked through parentKeyValues, and the
    ''' pending deletions. On success the master summary is rebuilt, and when reload is True the
    ''' grid is re-read, which also clears deletedDetailIds.
    ''' </summary>
    Private Sub SaveDetailRows(ByVal reload As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, DetailGridView, detailTableName, detailSelectSql, detailKeyColumn, detailTableInfo, detailVisibleColumns, detailOldValues, deletedDetailIds, detailExcludedColumns, parentKeyValues, False) Then
                UpdateDetailSummary()
                If reload Then LoadDetailRows()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first column of each detail summary row for recordId, joins the values with a
    ''' separator and writes the joined text back through an update keyed by recordId.
    ''' </summary>
    Private Sub UpdateDetailSummary()
        Dim reader As OleDbDataReader = Nothing
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142509723) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
            reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)

            Dim values As String = String.Empty
            If reader.HasRows Then
                While reader.Read
                    values += reader(0) & CallerVerifier.GetString2(-1144066343)
                End While
                ' Drops the final character, the trailing separator: with separator s, rows A and
                ' B build "AsBs", which becomes "AsB". This holds only for a one-character
                ' separator.
                values = values.Remove(values.Length - 1, 1)
            End If
            ' With no rows, values stays empty and the update writes empty text.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142509778) & values & CallerVerifier.GetString2(-1144099705) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
            Dim sql As String = DataAccess.ControlTypeName
            Dim databaseName As String = String.Empty
            Dim affected As Integer = 0
            DataAccess2.ExecuteNonQueryWithProgress(sql, databaseName, affected, 30)
            reader.Close()
        Catch
        Finally
            ' Closes the reader here as well, for the case where an exception skipped the Close
            ' above.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
        End Try
    End Sub
    ''' <summary>
    ''' A detail row is valid only when the three columns checked here are filled; failing rows are
    ''' marked invalid through e.
    ''' </summary>
    Private Sub DetailGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DetailGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144233979), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144126548), e, True)
        Catch
        End Try
    End Sub
    Private Sub DetailGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DetailGridView.InvalidRowException
        ' Stops the grid from showing its own error dialog for rows rejected in ValidateRow.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' For a saved record, an existing calculator window owned by this form is brought forward;
    ''' otherwise a new owned one is opened for recordId.
    ''' </summary>
    Private Sub DifferenceCalculatorButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DifferenceCalculatorButton.ItemClick
        Try
            If recordId > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142509817)) Then
                    Dim calculatorForm As New DifferenceCalculatorForm(recordId)
                    AddOwnedForm(calculatorForm)
                    calculatorForm.Show()
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub ReferenceDataButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReferenceDataButton.ItemClick
        Try
            If recordId > 0 Then
                ' The wait form stays up while the reference window opens, and Finally closes it
                ' even when opening fails.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144853613)) Then
                    ' The window is opened on the detail key column for this recordId, with a
                    ' caption built from the translated label and the serial.
                    Dim referenceForm As New ReferenceDataForm(CallerVerifier.GetString2(-1143949750), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1142510400)) & SerialTextEdit.Text, CStr(recordId), True, True, True, Nothing)
                    AddOwnedForm(referenceForm)
                    referenceForm.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes, the record is marked as new and saved, so the current control values are
    ''' inserted as a copy under a new key. The form then shows that copy. isSavingAsNew is cleared
    ''' again in Finally.
    ''' </summary>
    Private Sub SaveAsNewButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveAsNewButton.ItemClick
        Try
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197058)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1142509804)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144196496)), TranslationModule.Translate(CallerVerifier.GetString2(-1144196177)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub
            isSavingAsNew = True
            isNewRecord = True
            SaveButton_ItemClick(Nothing, Nothing)
        Catch
        Finally
            isSavingAsNew = False
        End Try
    End Sub
    Private Sub EditDialogButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles EditDialogButton.ItemClick
        ' Opens the edit dialog for a saved record only.
        If recordId > 0 Then FormLauncher.ShowEditDialog(Me, 4, recordId, String.Empty, 0)
    End Sub
    Private Sub BrowseImageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseImageButton.Click
        Try
            ImageOpenFileDialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144197463))
            ' The start folder is read from the settings key, with a default value used when no
            ' folder has been stored yet.
            ImageOpenFileDialog.InitialDirectory = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144197486), CallerVerifier.GetString2(-1144055172)))
            ImageOpenFileDialog.Filter = CallerVerifier.GetString2(-1144055222)
            ' FilterIndex is 1-based, so 2 selects the second pair in the filter string.
            ImageOpenFileDialog.FilterIndex = 2

            If ImageOpenFileDialog.ShowDialog = DialogResult.OK Then
                ImagePathTextEdit.Text = ImageOpenFileDialog.FileName
                ' Remembers the chosen file's folder so the next browse starts there.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144197486), Path.GetDirectoryName(ImagePathTextEdit.Text))
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Shows a preview when the text names an existing file and clears it otherwise. Each change
    ''' also marks the record as modified.
    ''' </summary>
    Private Sub ImagePathTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ImagePathTextEdit.EditValueChanged
        isModified = True

        Dim previousImage As Image = ImagePictureEdit.Image
        If File.Exists(ImagePathTextEdit.Text) Then
            ImagePictureEdit.Image = Image.FromFile(ImagePathTextEdit.Text)
        Else
            ImagePictureEdit.Image = Nothing
        End If
        ' The old image is disposed only after it has been replaced. That frees its memory and the
        ' file handle Image.FromFile holds, and the picture edit never shows a disposed image.
        If previousImage IsNot Nothing Then previousImage.Dispose()
    End Sub

End Class
