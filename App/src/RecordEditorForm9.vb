' Shows the rows of one fixed database table in an editable DevExpress grid, where they can be
' added, edited, deleted and saved, and on close refreshes the lookup editors of the form that
' opened it. Load checks a permission, reads the table schema, builds one select query from the
' source name, an optional filter and an order field, and then LoadData binds the rows. After
' binding, the column layout, lookup repositories and widths are applied, since they look grid
' columns up by name. Deletions go into changedKeys, which the pending-changes check and
' SaveModifiedGridRows read and every reload clears. A successful save sets changesSaved, and
' FormClosed uses that flag to decide whether the caller's editors are refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm9

    ''' <summary>
    ''' Fixed when the form is built and never reassigned. It feeds the schema lookup, the source
    ''' name, the save helper and the scalar query run on close.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144403654)

    Private extraText As String

    Private keyFieldName As String

    Private categoryName As String

    Private objectType As String

    ''' <summary>
    ''' Key value of the row to focus after loading. Load compares it against a fixed string and
    ''' only searches for the row when it differs.
    ''' </summary>
    Private focusValue As String

    ''' <summary>
    ''' Built in Load from a fixed prefix and tableName. It is both the first part of selectQuery
    ''' and the source passed to the save helper.
    ''' </summary>
    Private sourceName As String

    ''' <summary>
    ''' Assembled once in Load by DataAccess.JoinNonEmpty. Every later LoadData reuses it, so the
    ''' filter cannot change while the form is open.
    ''' </summary>
    Private selectQuery As String

    ''' <summary>
    ''' Clausula WHERE (Filtro)
    ''' </summary>
    ''' <remarks></remarks>
    Private filterClause As String

    Private orderField As String

    ''' <summary>
    ''' Table schema from GetTableSchema. If its Fields is Nothing, Load shows an error and closes
    ''' the form before anything is bound.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists

    ''' <summary>
    ''' Filled by ApplyColumnLayout after the first load. Its count sizes valueList and
    ''' originalValueList, so those lists must be created after the layout call.
    ''' </summary>
    Private columnFields As New List(Of String)

    ''' <summary>
    ''' Blank strings, one per entry in columnFields, handed to SaveModifiedGridRows on each save.
    ''' </summary>
    Private valueList As New List(Of String)

    Private originalValueList As New List(Of String)

    ''' <summary>
    ''' Shared by the delete handlers, the pending-changes check on close and the save helper.
    ''' LoadData clears it, so deletions not saved before a reload are forgotten.
    ''' </summary>
    Private changedKeys As New List(Of String)

    Private readOnlyFields As New List(Of String)

    Private autoIncrementFields As New List(Of String)

    ''' <summary>
    '''  Editor de búsquedas
    ''' </summary>
    ''' <remarks></remarks>
    Private lookUpEditor As LookUpEdit

    ''' <summary>
    ''' Editor de búsqueda en la cuadrícula
    ''' </summary>
    ''' <remarks></remarks>
    Private gridLookUpEditor As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Contador de filas (original)
    ''' </summary>
    ''' <remarks></remarks>
    Private initialRowCount As Integer = 0

    ''' <summary>
    ''' ¿Ha ocurrido algún cambio?
    ''' </summary>
    ''' <remarks></remarks>
    Dim changesSaved As Boolean = False

    Dim exportedColumns As New List(Of String)

    ''' <summary>
    ''' Editor de búsquedas (cuadrícula).
    ''' </summary>
    ''' <remarks></remarks>
    Dim firstLookUpRepository As New RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' Editor de búsquedas (cuadrícula).
    ''' </summary>
    ''' <remarks></remarks>
    Dim secondLookUpRepository As New RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' Set when the permission check in Load fails, so that FormClosing skips the unsaved-changes
    ''' prompt while the form closes itself.
    ''' </summary>
    Dim accessDenied As Boolean = False

    ''' <summary>
    ''' Editor de texto de la cuadrícula
    ''' </summary>
    ''' <remarks></remarks>
    Dim gridTextEditor As RepositoryItemTextEdit

    ''' <summary>
    ''' When greater than zero, it restricts the loaded rows, hides its column, presets that column
    ''' in new rows and is passed to BulkGenerateForm.
    ''' </summary>
    Dim firstFilterId As Integer

    Dim secondFilterId As Integer

    ''' <summary>
    ''' When non-empty, it replaces any clause built from the two filter ids.
    ''' </summary>
    Dim customFilter As String = String.Empty

    ''' <summary>
    ''' ¿Cargando datos en la vista?
    ''' </summary>
    ''' <remarks></remarks>
    Dim loadingData As Boolean

    Dim extraFlag As Boolean = False

    ''' <summary>
    ''' Only stores the arguments and sets bar item visibility. Data, layout and the checked state
    ''' of the find panel and auto-filter row are applied later in Load.
    ''' </summary>
    Public Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional categoryText As String = "", Optional initialValue As String = "-1", Optional showFind As Boolean = True, Optional showFilter As Boolean = True, Optional extraOption As Boolean = True, Optional editor As LookUpEdit = Nothing, Optional gridEditor As RepositoryItemLookUpEdit = Nothing, Optional firstId As Integer = 0, Optional secondId As Integer = 0, Optional filter As String = "")

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        keyFieldName = keyField

        firstFilterId = firstId

        secondFilterId = secondId

        customFilter = filter

        ' Agregar nombre a la ventana
        If title.Length > 0 Then
            Me.Text = title
        End If

        ' Editor de búsqueda
        lookUpEditor = editor

        ' Editor de búsqueda en la cuadrícula
        gridLookUpEditor = gridEditor

        focusValue = initialValue

        categoryName = categoryText

        ' These lines only show or hide the bar items. Whether the find panel or filter row
        ' actually appears follows from each item's Checked state, which Load applies.
        If showFind Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showFilter Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs even when Load closed the form early. The Finally block registers the form with
    ''' ServiceRegistry, whatever happens in the refresh steps.
    ''' </summary>
    Private Sub RecordEditorForm9_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' changesSaved is set by any successful save during the form's life, so the caller's
            ' editors are refreshed even if later edits were discarded.
            If changesSaved Then
                If lookUpEditor IsNot Nothing Then
                    GridHelper.RefreshLookUpValue(lookUpEditor)
                    ' If the caller's lookup value no longer validates and the grid now has more
                    ' data rows than were first loaded (for example 11 now against 10 at load),
                    ' the editor is given the scalar result of a query built from keyFieldName and
                    ' tableName.
                    If Not GridHelper.ValidateLookUpEdit(lookUpEditor, String.Empty, False, False) And Me.GridView.DataRowCount > initialRowCount Then
                        lookUpEditor.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyFieldName & CallerVerifier.GetString2(-1144201438) & tableName)
                    End If
                End If
                If gridLookUpEditor IsNot Nothing Then
                    GridHelper.InitLookUpRepository(gridLookUpEditor)
                End If
            End If
        Catch ex As Exception
        Finally
            ServiceRegistry.SetRecordEditorForm9(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Yes saves without reloading, because the form is closing. No closes and drops the edits.
    ''' Cancel keeps the form open. The default button is No.
    ''' </summary>
    Private Sub RecordEditorForm9_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If accessDenied Then Return
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView, changedKeys) Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        Me.GridView.CloseEditor()
                        ' CloseEditor pushes the open cell's value into the row first. If row
                        ' validation fails, UpdateCurrentRow returns False and nothing is saved,
                        ' and the form stays open.
                        If Me.GridView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                    Case DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each repository stores its query text in Tag, is bound through BindSearchLookUpFromQuery, is
    ''' registered with the grid and becomes the editor of one column. The same repositories are
    ''' later passed to the child forms. An exception here is swallowed, so a missing column leaves
    ''' the rest of the setup undone.
    ''' </summary>
    Private Sub ConfigureLookUpEditors()
        Try
            firstLookUpRepository.Tag = CallerVerifier.GetString2(-1144255518) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144255665), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1143852406)
            GridHelper.BindSearchLookUpFromQuery(firstLookUpRepository, firstLookUpRepository.View, CStr(firstLookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144255698), True)
            Me.DataGrid.RepositoryItems.Add(firstLookUpRepository)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144648865)).ColumnEdit = firstLookUpRepository
            firstLookUpRepository.View.OptionsView.ShowAutoFilterRow = True

            secondLookUpRepository.Tag = CallerVerifier.GetString2(-1143635169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindSearchLookUpFromQuery(secondLookUpRepository, secondLookUpRepository.View, CStr(secondLookUpRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144255698), True)
            Me.DataGrid.RepositoryItems.Add(secondLookUpRepository)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144403251)).ColumnEdit = secondLookUpRepository
            secondLookUpRepository.View.OptionsView.ShowAutoFilterRow = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The hidden column is the one whose name is also used as orderField. A column fixed by a
    ''' filter id is hidden because every loaded row shares that value.
    ''' </summary>
    Private Sub ConfigureColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.GridView.Columns(CallerVerifier.GetString2(-1144648865)).Width = 240
            Me.GridView.Columns(CallerVerifier.GetString2(-1144403251)).Width = 240
            Me.GridView.Columns(CallerVerifier.GetString2(-1144123361)).Width = 90
            If firstFilterId > 0 Then Me.GridView.Columns(CallerVerifier.GetString2(-1144648865)).Visible = False
            If secondFilterId > 0 Then Me.GridView.Columns(CallerVerifier.GetString2(-1144403251)).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the query must exist before LoadData, the layout needs bound columns, and
    ''' lookup setup and widths need the columns that the layout produced.
    ''' </summary>
    Private Sub RecordEditorForm9_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(42, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 42 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                accessDenied = True
                Me.Close()
            End If
            ServiceRegistry.SetRecordEditorForm9(Me)
            FormLauncher.RestoreFormBounds(Me, 780, 750)
            columnLists = DataAccess2.GetTableSchema(tableName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Return
            End If
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144648865), CallerVerifier.GetString2(-1143852443), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144403251), CallerVerifier.GetString2(-1143852450), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), columnLists)
            sourceName = CallerVerifier.GetString2(-1143852489) & tableName
            filterClause = String.Empty
            ' Later assignments win: a custom filter overrides the second id, which overrides the
            ' first. With ids 3 and 5 and no custom filter, only 5 ends up in the clause.
            If firstFilterId > 0 Then filterClause = CallerVerifier.GetString2(-1143852086) & firstFilterId.ToString() & CallerVerifier.GetString2(-1144100262)
            If secondFilterId > 0 Then filterClause = CallerVerifier.GetString2(-1143852074) & secondFilterId.ToString() & CallerVerifier.GetString2(-1144100262)
            If customFilter.Length > 0 Then filterClause = customFilter
            orderField = CallerVerifier.GetString2(-1144101327)
            selectQuery = DataAccess.JoinNonEmpty(sourceName, filterClause, orderField)
            LoadData()
            ' Baseline for FormClosed, which treats a higher row count at close as rows having
            ' been added.
            initialRowCount = Me.GridView.DataRowCount
            GridHelper.ApplyColumnLayout(Me.GridView, columnLists, columnFields)
            valueList = DataAccess.CreateBlankStrings(columnFields.Count)
            originalValueList = DataAccess.CreateBlankStrings(columnFields.Count)
            Me.GridView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers with Nothing arguments applies the bar items' current Checked
            ' states to the grid, because the handlers read only the items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ConfigureLookUpEditors()
            ConfigureColumns(Me.GridView)
            ' Forces the grid to build its rows before FocusRowByValue searches them for
            ' focusValue.
            Me.DataGrid.ForceInitialize()
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.GridView, focusValue, keyFieldName)
        Catch ex As Exception
            ' Any failure during setup is shown as a timed alert, and the form stays open with
            ' whatever was set up before the error.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Translation runs in Finally, so captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's DataSource with a freshly filled table and does not prompt first, so a
    ''' reload drops unsaved edits along with the deletions held in changedKeys.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            changedKeys.Clear()
            loadingData = True
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))
            loadingData = False
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OnReloadClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only an explicit Yes deletes, and No is the default button. The selected rows' keys are
    ''' recorded in changedKeys and reach the database only when a save runs.
    ''' </summary>
    Private Sub LookupSetupItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LookupSetupItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, changedKeys, keyFieldName)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Print and Print Preview items both open the preview, and printing is done from there.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the cell being edited. UpdateCurrentRow then raises ValidateRow, and the
    ''' save, followed by a reload, runs only if the row passes.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' The Save item is disabled while the helper runs and is re-enabled in Finally even if the
    ''' save throws. changesSaved is set only when the helper reports success.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView, tableName, sourceName, keyFieldName, columnLists, columnFields, valueList, changedKeys, Nothing, Nothing, False) Then
                changesSaved = True
                If reload Then LoadData()
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    ''' <summary>
    ''' Suppresses the grid's built-in error dialog for a row that failed validation, which leaves
    ''' the user on that row.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' The same three columns that received layout values in Load must be non-empty before a row is
    ''' accepted.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144648865), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144403251), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123361), e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, changedKeys, keyFieldName)
        End If
    End Sub

    ''' <summary>
    ''' The context menu reuses the bar handlers, which do not read their arguments, so passing
    ''' Nothing is enough.
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        LookupSetupItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Adding a row raises InitNewRow, which fills in its defaults.
    ''' </summary>
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        Me.GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' New rows get 0.0 in the third required column. When a filter id is active, its column is
    ''' hidden, so the id is written in directly. For example, with firstId 7 a new row gets 7,
    ''' which satisfies ValidateRow and matches the load filter.
    ''' </summary>
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
            If firstFilterId > 0 Then Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144648865)), firstFilterId)
            If secondFilterId > 0 Then Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144403251)), secondFilterId)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' F6 saves through the same path as the Save item, and F7 asks to delete the selected rows.
    ''' </summary>
    Private Sub RecordEditorForm9_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then LookupSetupItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A new form is created only when ActivateOwnedForm returns False. The focused row's second
    ''' lookup column supplies the record id, falling back to -1 when the value is not an integer,
    ''' as on an empty new row.
    ''' </summary>
    Private Sub OpenColumnPickerMenuItem_Click(sender As Object, e As EventArgs) Handles OpenColumnPickerMenuItem.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144913023)) Then
                Dim recordId As Integer = DataAccess2.ToIntOrDefault(Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144403251))), -1)
                Dim editorForm As New RecordGridForm14(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144913053)), String.Empty, CStr(recordId), True, True, True, Nothing, Nothing, secondLookUpRepository)
                Me.AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the handler above, but it reads the first lookup column and passes
    ''' firstLookUpRepository to the child form.
    ''' </summary>
    Private Sub OpenRelatedRecordMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRelatedRecordMenuItem.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208202)) Then
                Dim recordId As Integer = DataAccess2.ToIntOrDefault(Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144648865))), -1)
                Dim editorForm As New RecordEditorForm22(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144208237)), String.Empty, CStr(recordId), True, True, True, Nothing, Nothing, firstLookUpRepository)
                Me.AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For the two lookup columns only, the popup's columns are generated first, because the first
    ''' one can be hidden and the popup best-fitted only after they exist.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If (view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144403251) Or view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144648865)) AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A wait form covers the creation of the bulk form, which receives both filter ids. The
    ''' Finally block closes the wait form even if creating it fails.
    ''' </summary>
    Private Sub OpenSplitItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenSplitItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143617462)) Then
                Dim generatorForm As New BulkGenerateForm(firstFilterId, secondFilterId)
                Me.AddOwnedForm(generatorForm)
                generatorForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
