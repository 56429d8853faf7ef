' This form lets the user view, add, edit and delete the rows of one database view in a grid, then
' passes the outcome back to the lookup editor that opened it. The constructor stores the key
' field, the value to focus and the target lookup. Load then checks permission, reads the schema,
' builds the query and fills the grid through LoadData. Edits stay in the grid, and removed rows
' are held in DeletedKeys, until SaveChanges hands both to GridHelper.SaveModifiedGridRows. A
' successful save sets DataSaved, which makes FormClosed refresh the caller's lookup. FormClosing
' asks about unsaved work unless SkipCloseCheck is set.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Class LookupSelectionForm

    ''' <summary>
    ''' Editor that opened the form. It is refreshed on close, and may be given a new value, but
    ''' only after a successful save.
    ''' </summary>
    Private TargetLookUp As LookUpEdit

    ''' <summary>
    ''' Database view that the schema lookup, the select query, the save and the closing scalar
    ''' query all work against.
    ''' </summary>
    Private ViewName As String = CallerVerifier.GetString2(-1144391120)

    ''' <summary>
    ''' Schema from GetTableSchema. If its Fields is Nothing, the schema could not be read and Load
    ''' closes the form.
    ''' </summary>
    Private ColumnInfo As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    ''' <summary>
    ''' Filled by ApplyColumnLayout. Its count sizes ColumnValues and OriginalValues.
    ''' </summary>
    Private ColumnFields As New List(Of String)

    Private KeyFieldName As String

    Private ExtraFilter As String

    Private ValueToFocus As String

    ''' <summary>
    ''' Select part of the query. It is also passed to the save helper, so it must stay a plain
    ''' select over ViewName.
    ''' </summary>
    Private SelectSql As String

    Private QueryText As String

    ''' <summary>
    ''' Kept empty, so QueryText is only the select plus the ordering field.
    ''' </summary>
    Private WhereClause As String

    Private OrderByField As String

    Private ColumnValues As New List(Of String)

    Private OriginalValues As New List(Of String)

    ''' <summary>
    ''' Keys of rows removed from the grid that have not yet been deleted in the database. LoadData
    ''' clears the list, so a refresh discards pending deletions.
    ''' </summary>
    Private DeletedKeys As New List(Of String)

    Private TargetRepositoryLookUp As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first load. On close, a higher count shows that rows were added
    ''' during this session.
    ''' </summary>
    Private InitialRowCount As Integer = 0

    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success. FormClosed does nothing to the caller
    ''' unless it is set.
    ''' </summary>
    Private DataSaved As Boolean = False

    ''' <summary>
    ''' Set when Load closes the form for lack of permission, so FormClosing skips the
    ''' unsaved-changes prompt.
    ''' </summary>
    Private SkipCloseCheck As Boolean = False

    Public Sub New(Optional keyField As String = "Id", Optional caption As String = "", Optional extraFilterText As String = "",
                   Optional selectedValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True,
                   Optional showHints As Boolean = True, Optional lookUp As LookUpEdit = Nothing,
                   Optional repositoryLookUp As RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()

        KeyFieldName = keyField

        ' An empty caption keeps the designer's title.
        If caption.Length > 0 Then Me.Text = caption

        TargetLookUp = lookUp

        TargetRepositoryLookUp = repositoryLookUp

        ValueToFocus = selectedValue

        ExtraFilter = extraFilterText

        ' Only visibility is set here. The checked state of the find panel and auto-filter items
        ' is applied to the grid later in Load.
        If showFindPanel = True Then

            FindPanelItem.Visibility = BarItemVisibility.Always

        Else

            FindPanelItem.Visibility = BarItemVisibility.Never

        End If

        If showAutoFilter = True Then

            AutoFilterItem.Visibility = BarItemVisibility.Always

        Else

            AutoFilterItem.Visibility = BarItemVisibility.Never

        End If

    End Sub

    Private Sub LookupSelectionForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        ' Bounds are saved on every close, including the early close when permission is denied.
        FormLauncher.SaveFormBounds(Me)

        If DataSaved = True Then

            If Not IsNothing(TargetLookUp) Then

                GridHelper.RefreshLookUpValue(TargetLookUp)

                ' If the lookup's current value no longer validates and rows were added, the
                ' lookup gets the integer returned by a query built from KeyFieldName and
                ' ViewName.
                If Not GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) And MainView.DataRowCount > InitialRowCount Then

                    TargetLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & KeyFieldName & CallerVerifier.GetString2(-1144201438) & ViewName)

                End If

            End If

            If Not IsNothing(TargetRepositoryLookUp) Then

                ' Rebuilds the in-grid repository lookup so it picks up the saved rows.
                Call GridHelper.InitLookUpRepository(TargetRepositoryLookUp)

            End If

        End If

    End Sub


    Private Sub LookupSelectionForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Set only on the permission-denied path, where there is nothing to save.
            If SkipCloseCheck Then Exit Sub

            If GridHelper.HasPendingChangesOrDeletions(MainView, DeletedKeys) Then

                ' The default button is No, so pressing Enter closes the form without saving.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If answer = DialogResult.Yes Then

                    ' The open cell editor must be committed and the row validated first. If
                    ' validation fails, the save is skipped and closing is cancelled.
                    MainView.CloseEditor()

                    If MainView.UpdateCurrentRow() Then

                        ' Passing False skips the reload because the form is closing. If changes
                        ' remain after the save, for example because it failed, the close is
                        ' cancelled.
                        SaveChanges(False)

                        If GridHelper.HasPendingChangesOrDeletions(MainView, DeletedKeys) Then e.Cancel = True

                    Else
                        e.Cancel = True
                    End If

                ElseIf answer = DialogResult.Cancel Then

                    e.Cancel = True

                End If

            End If

        Catch

        End Try

    End Sub

    Private Sub InitializeViews()

        Try

        Catch

        End Try

    End Sub

    Private Sub SetColumnWidths(ByVal view As GridView)

        Try

            ' Hides the same column that Load uses as OrderByField. Because ColumnAutoWidth is
            ' True, the widths below act as proportions of the grid width.
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            MainView.Columns(CallerVerifier.GetString2(-1144030224)).Width = 340

            MainView.Columns(CallerVerifier.GetString2(-1144115265)).Width = 80

            MainView.Columns(CallerVerifier.GetString2(-1144877900)).Width = 340

        Catch

        End Try

    End Sub

    Private Sub LookupSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try

            ' Feature 237 must be allowed. Otherwise the splash screen is closed, an error naming
            ' the feature id is shown, and the form closes without a prompt.
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then

                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                SkipCloseCheck = True

                Me.Close()

                Exit Sub

            End If

            ' Restores the saved size and position, falling back to 960 by 820.
            FormLauncher.RestoreFormBounds(Me, 960, 820)

            ColumnInfo = DataAccess2.GetTableSchema(ViewName)

            ' Without a schema there are no columns to lay out or save, so the form closes.
            If ColumnInfo.Fields Is Nothing Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' These layout settings for three columns must be stored in ColumnInfo before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144030224), CallerVerifier.GetString2(-1144246832), ColumnInfo) 'Definisi dostupnost kolone na Formi

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144246835), ColumnInfo) 'Definisi dostupnost kolone na Formi

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144877900), CallerVerifier.GetString2(-1144256242), ColumnInfo) 'Definisi dostupnost kolone na Formi

            SelectSql = CallerVerifier.GetString2(-1144877952) & ViewName

            WhereClause = String.Empty

            OrderByField = CallerVerifier.GetString2(-1144101327)

            ' With WhereClause empty, the query is only the select plus the ordering field.
            QueryText = DataAccess.JoinNonEmpty(SelectSql, WhereClause, OrderByField)

            LoadData()

            ' Taken after the first LoadData and before any user edits, as the baseline that
            ' FormClosed compares against.
            InitialRowCount = MainView.DataRowCount

            GridHelper.ApplyColumnLayout(MainView, ColumnInfo, ColumnFields)

            ' Both lists get one blank entry per laid-out column, so they must be created after
            ' ApplyColumnLayout.
            ColumnValues = DataAccess.CreateBlankStrings(ColumnFields.Count)

            OriginalValues = DataAccess.CreateBlankStrings(ColumnFields.Count)

            MainView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers directly applies the bar items' initial checked state to the
            ' grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            InitializeViews()

            SetColumnWidths(MainView)

            ' Forces the grid to build its rows so FocusRowByValue can find the key.
            DataGrid.ForceInitialize()

            ' Focuses the row whose KeyFieldName matches ValueToFocus, unless ValueToFocus equals
            ' the string compared here.
            If ValueToFocus <> CallerVerifier.GetString2(-1144004860) Then

                GridHelper.FocusRowByValue(MainView, ValueToFocus, KeyFieldName)

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' In Finally so the form is translated even when Load exits early or fails.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try

    End Sub
    Private Sub LoadData()

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Replacing the data source drops pending deletions and unsaved edits, so the stored
            ' keys must go as well.
            DeletedKeys.Clear()

            DataGrid.DataSource = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144099859))

        Catch

        Finally

            ' Runs even if the fill fails, so the wait form never stays open.
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        LoadData()

    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try

            'Konfirmacija brisanja reda

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Removes the selected rows from the grid and records their keys in DeletedKeys.
                ' The database delete happens on save.
                GridHelper.CollectAndDeleteSelectedRows(MainView, DeletedKeys, KeyFieldName)  'Brisanje reda iz Grida i Baze

            End If

        Catch

        End Try

    End Sub
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick

        MainView.ShowPrintPreview()

    End Sub
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged  'Pretraga, filter

        If FindPanelItem.Checked Then

            MainView.OptionsFind.AllowFindPanel = True

            MainView.OptionsFind.AlwaysVisible = True

            MainView.ShowFindPanel()

        Else

            MainView.OptionsFind.AllowFindPanel = False

            MainView.OptionsFind.AlwaysVisible = False

            MainView.HideFindPanel()

        End If

    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged  'Pretraga, filter

        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick  'Save. Update table

        ' Commits the active cell editor and validates the focused row. Only a valid row is saved,
        ' and after saving the grid is reloaded.
        MainView.CloseEditor()

        If MainView.UpdateCurrentRow() Then

            SaveChanges(True)

        End If

    End Sub

    Private Sub SaveChanges(ByVal reload As Boolean)  'Save. Update table

        Try

            ' Disabled during the save to block a second save, and re-enabled in Finally whatever
            ' the outcome.
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, MainView, ViewName, SelectSql, KeyFieldName, ColumnInfo, ColumnFields, ColumnValues, DeletedKeys, Nothing, Nothing, False) Then

                DataSaved = True

                ' The reload also clears DeletedKeys and shows the database state after the save.
                If reload Then LoadData()

            End If

        Catch

        Finally

            SaveItem.Enabled = True

        End Try

    End Sub
    Private Sub MainView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainView.CellValueChanged

    End Sub

    Private Sub MainView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException

        ' Suppresses the grid's default error dialog. The invalid row stays focused until the user
        ' fixes it.
        e.ExceptionMode = ExceptionMode.NoAction

    End Sub

    Private Sub MainView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainView.ValidateRow

        Try

            Dim view As GridView = sender

            ' Both columns must be non-empty for the row to pass. ValidateColumnNotEmpty marks
            ' failures through e.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144115265), e, True)

        Catch

        End Try

    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown

        ' Same confirmation and deletion path as the Delete bar item.
        If e.KeyCode = Keys.Delete Then   'Delete  key

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(MainView, DeletedKeys, KeyFieldName)  'Brisanje reda iz Grida i Baze

            End If

        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click

        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click

        MainView.AddNewRow()

    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click  'Select All

        MainView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click  'Deselect

        MainView.ClearSelection()

    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddItem.ItemClick

        MainView.AddNewRow()

    End Sub
    Private Sub MainView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles MainView.ShownEditor  'Proširenje dužine stringa

        Try

            ' Runs only for text editors in columns whose Tag holds an Integer, which is treated
            ' as the length source.
            If TypeOf MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainView.ActiveEditor Is TextEdit Then

                Dim editorProperties As RepositoryItemTextEdit = CType(MainView.ActiveEditor, TextEdit).Properties

                Dim focusedColumn As GridColumn = MainView.FocusedColumn

                Dim arguments As Object() = New Object() {focusedColumn.Tag}

                Dim copyBack As Boolean() = New Boolean() {True}

                ' Calls a member of Math, chosen by name through late binding, with the column's
                ' Tag as its only argument. The result becomes the editor's maximum length.
                Dim result As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), arguments, Nothing, Nothing, copyBack)

                ' Writes the argument back to Tag if the late-bound call changed it, as it would
                ' for a ByRef parameter.
                If copyBack(0) Then focusedColumn.Tag = arguments(0)

                editorProperties.MaxLength = CInt(result)

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)

        End Try

    End Sub
    Private Sub MainView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles MainView.InitNewRow

    End Sub

    Private Sub LookupSelectionForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F5 adds a row, F6 saves and F7 deletes, each by reusing the matching bar item handler.
        If e.KeyCode = Keys.F5 Then

            AddItem_ItemClick(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F6 Then

            SaveItem_ItemClick(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F7 Then

            DeleteItem_ItemClick(Nothing, Nothing)

        End If

    End Sub

End Class
