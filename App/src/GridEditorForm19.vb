' Edits the rows of one database table in a DevExpress grid. On load the form reads the table
' schema, builds a select query from its fields when none is set, fills the grid, applies the
' column layout and attaches a lookup editor to the Secilenid column. Edits stay in the grid and
' deleted rows' keys collect in deletedKeys until kayitiolustur hands both to
' GridHelper.SaveModifiedGridRows. ValidateRow blocks rows with empty required columns, closing
' asks about pending work, and Form_Closed refreshes any lookup editor or repository given to the
' constructor.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridEditorForm19
    ''' <summary>
    ''' Lookup editor given to the constructor; it may be Nothing, and it is refreshed only in
    ''' Form_Closed.
    ''' </summary>
    Private sourceLookUp As LookUpEdit
    Private tableName As String
    ''' <summary>
    ''' Replaced in Form_Load by the schema from DataAccess2.GetTableSchema; a Nothing Fields list
    ''' there makes the form close.
    ''' </summary>
    Private formColumns As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnLayout; its count afterwards sizes originalValues and
    ''' currentValues, and it is handed to every save.
    ''' </summary>
    Private columnNames As List(Of String) = New List(Of String)
    Private boundTableName As String
    Private keyField As String    'bağlı olduğu table key
    ''' <summary>
    ''' Key under which GridHelper.ApplyColumnWidths stores and reads this grid's column widths.
    ''' </summary>
    Private screenTag As String = CallerVerifier.GetString2(-1144673964)
    Private focusValue As String
    ''' <summary>
    ''' Form_Load replaces this with a query built from the schema fields only when its length is
    ''' zero; LoadData and every save use it.
    ''' </summary>
    Private selectQuery As String = CallerVerifier.GetString2(-1144674012)
    Private originalValues As List(Of String) = New List(Of String)
    Private currentValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet saved. LoadData clears it, so a refresh drops
    ''' unsaved deletions.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Lookup editor for the Secilenid column, set up in SerahFirefiteasSetEditor and also handed
    ''' to the child form opened by NewAlanIDekle.
    ''' </summary>
    Private detailRepository As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private sourceRepository As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set before Close when the feature check in Form_Load fails, so Form_Closing skips the
    ''' unsaved-changes prompt.
    ''' </summary>
    Private isAborted As Boolean = False

    ''' <summary>
    ''' A focusKey of "-1" means no row is focused after loading. showFindPanel and showAutoFilter
    ''' only decide whether the two toolbar toggles are visible.
    ''' </summary>
    Public Sub New(formTable As String, Optional keyColumn As String = "Id", Optional caption As String = "", Optional focusKey As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional reserved As Boolean = True, Optional lookUpEditor As LookUpEdit = Nothing, Optional repositoryItem As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        tableName = formTable
        keyField = keyColumn
        Me.Text = caption
        sourceLookUp = lookUpEditor
        sourceRepository = repositoryItem
        focusValue = focusKey
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed here, so a failed bounds save or lookup refresh does not stop the
    ''' form from closing.
    ''' </summary>
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)

            If sourceLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(sourceLookUp)
            If sourceRepository IsNot Nothing Then GridHelper.InitLookUpRepository(sourceRepository)

        Catch

        End Try
    End Sub


    Private Sub Form_Closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try


            If isAborted Then
                Return
            End If

            ' The prompt appears only when the grid has pending edits or deletedKeys is not empty.
            ' Answering No lets the close go ahead without saving.
            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' CloseEditor pushes the value still in the cell into the row.
                    ' UpdateCurrentRow then runs ValidateRow, and the save only happens when the
                    ' row passes. A failed save leaves the changes pending, so the form stays open.
                    Me.DataView.CloseEditor()
                    If DataView.UpdateCurrentRow Then
                        kayitiolustur(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If
        Catch es As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Builds detailRepository's Tag from strings, binds its items with
    ''' GridHelper.BindRepositoryLookUpFromFile and attaches it to the Secilenid column. It has to
    ''' run after LoadData, because the column exists only once the grid has data.
    ''' </summary>
    Private Sub SerahFirefiteasSetEditor()
        Try
            detailRepository.Tag = CallerVerifier.GetString2(-1144856339) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144609939), String.Empty, False) & CallerVerifier.GetString2(-1144673668)

            GridHelper.BindRepositoryLookUpFromFile(detailRepository, CStr(detailRepository.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118350), String.Empty, False, 14)


            DataGrid.RepositoryItems.Add(detailRepository)
            ' If the grid has no Secilenid column, col is Nothing, and the error on the next line
            ' ends in the empty Catch with no editor attached.
            Dim col As GridColumn = DataView.Columns("Secilenid")
            col.ColumnEdit = detailRepository


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Differs from the parameterless overload only by signature. It applies the widths stored
    ''' under screenTag to DataGrid and DataView.
    ''' </summary>
    Private Sub SerahFirefiteasSetEditor(ByVal view As GridView)

        Try
            GridHelper.ApplyColumnWidths(DataGrid, DataView, Me, screenTag, False, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The schema is needed to build the query, LoadData must run before the
    ''' layout, the editor and the widths, and ForceInitialize must run before a row is focused by
    ''' key.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Try

                ' isAborted is set before Close so that Form_Closing does not ask about saving.
                If Not MainMenuHelper.IsFeatureAllowed(39, "ProviderControl") Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(39) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.isAborted = True
                    Me.Close()
                End If
                FormLauncher.RestoreFormBounds(Me, 550, 500)

                formColumns = DataAccess2.GetTableSchema(tableName)
                If formColumns.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Return
                End If

                ' Both layout values are written into formColumns before ApplyColumnLayout reads
                ' it.
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144181384), CallerVerifier.GetString2(-1144234784), formColumns)
                GridHelper.SetColumnLayoutValue("Secilenid", CallerVerifier.GetString2(-1144118350), formColumns)


                If selectQuery.Length = 0 Then
                    selectQuery = SqlClauseBuilder.BuildArrayValueList(tableName, formColumns.Fields, True)
                End If

                LoadData()
                GridHelper.ApplyColumnLayout(DataView, formColumns, columnNames)
                ' Only the first grid column is hidden. This comes after ApplyColumnLayout, once
                ' the columns exist.
                DirectCast(DataView.Columns(0), GridColumn).Visible = False

                ' Each list holds one blank string per entry in columnNames. originalValues goes
                ' to every SaveModifiedGridRows call.
                originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
                currentValues = DataAccess.CreateBlankStrings(columnNames.Count)

                Me.DataView.OptionsView.ColumnAutoWidth = True

                ' Calling the toggle handlers directly makes the find panel and auto-filter row
                ' match the toolbar items' starting Checked state.
                findOnOffClickM(Nothing, Nothing)
                fitOnOffClickM(Nothing, Nothing)
                SerahFirefiteasSetEditor()
                SerahFirefiteasSetEditor(DataView)

                DataGrid.ForceInitialize()

                ' Moves focus to the row whose keyField value equals focusKey. The default "-1"
                ' skips this.
                If focusValue <> "-1" Then GridHelper.FocusRowByValue(DataView, focusValue, keyField)
                ' Or evaluates both conditions. If either holds, the status bar is hidden and
                ' adding, deleting and editing are turned off.
                If DataImportHelper.IsReadOnlyMode() Or WinScpTransfer.DefaultSettings.UserRole = 2 Then
                    StatusBar.Visible = False

                    DataView.OptionsBehavior.AllowAddRows = DefaultBoolean.False
                    DataView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
                    DataView.OptionsBehavior.Editable = False

                End If

            Catch ex As Exception
                ' Any load error is shown through GridHelper.ShowTimedAlert with 10000 as its
                ' second argument, and the form stays open.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Runs even when loading failed or the form is closing, so the form's items are still
            ' translated.
            TranslationModule.TranslateForm(Me, Me.ItemManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' A failed fill is swallowed, and the grid keeps its old data source even though deletedKeys
    ''' has already been cleared. The Finally block closes the splash form in every case.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try


            ' Focus is restored by row handle, not by key. After the reload the same position is
            ' focused, which can be a different record if rows were added or removed, and unsaved
            ' grid edits are lost because the data source is replaced.
            Dim focusedIndex As Integer = Me.DataView.FocusedRowHandle
            LoadData()
            DataView.FocusedRowHandle = focusedIndex
            Me.DataView.MakeRowVisible(Me.DataView.FocusedRowHandle)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only Yes deletes. The selected rows' keys go into deletedKeys and stay there until
    ''' kayitiolustur passes them to SaveModifiedGridRows.
    ''' </summary>
    Private Sub delSelRowM(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The print item and the preview item both open the print preview.
    ''' </summary>
    Private Sub previewM(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' Also called from Form_Load with Nothing arguments. It reads only FindPanelItem.Checked.
    ''' </summary>
    Private Sub findOnOffClickM(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()

        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If

    End Sub
    Private Sub fitOnOffClickM(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Same sequence as Yes in Form_Closing. If the current row fails ValidateRow, nothing is
    ''' saved.
    ''' </summary>
    Private Sub addtoDBM(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then
            kayitiolustur(True)
        End If

    End Sub
    ''' <summary>
    ''' The whole form state goes to GridHelper.SaveModifiedGridRows, and any exception it throws is
    ''' swallowed here.
    ''' </summary>
    Private Sub kayitiolustur(fromButton As Boolean)
        Try
            GridHelper.SaveModifiedGridRows(Me, DataView, tableName, selectQuery, keyField, formColumns, columnNames, originalValues, deletedKeys, Nothing, Nothing, False)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' NoAction stops the grid's own error dialog for a row that fails validation. The column
    ''' errors set in DataView_ValidateRow remain the only feedback.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction

    End Sub
    ''' <summary>
    ''' Both checks can fail on the same row, so both columns can show errors at once. A missing
    ''' column returns at once and skips any later check.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            Dim column As GridColumn = view.Columns(CallerVerifier.GetString2(-1144181384))
            ' Kolon bulunamadı
            If column Is Nothing Then
                Return
            End If
            ' Convert.ToString turns both DBNull and Nothing into an empty string, so a null cell
            ' and an empty text fail the same way.
            Dim tedarikciAdi As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, column))
            ' Alan boş
            If tedarikciAdi.Length = 0 Then
                e.Valid = False
                view.SetColumnError(column, TranslationModule.Translate(CallerVerifier.GetString2(-1144505676)))
            End If

            column = view.Columns("Secilenid")
            ' Kolon bulunamadı
            If column Is Nothing Then
                Return
            End If
            Dim alt_hesap As Integer = 0
            ' A DBNull cell is treated as 0. Any other value is converted to Integer, so a cell
            ' holding 7 passes and one holding 0 fails.
            If Not (view.GetRowCellValue(e.RowHandle, column) Is DBNull.Value) Then
                alt_hesap = view.GetRowCellValue(e.RowHandle, column)
            End If
            ' Alan boş
            If alt_hesap = 0 Then
                e.Valid = False
                view.SetColumnError(column, TranslationModule.Translate(CallerVerifier.GetString2(-1144505676)))
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same confirmation and deletion as delSelRowM, triggered by the Delete key on the grid.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
            End If
        End If


    End Sub
    Private Sub toolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles DeleteMenuItem.Click
        delSelRowM(Nothing, Nothing)
    End Sub
    Private Sub toolStripMenuItem5_Click(sender As System.Object, e As System.EventArgs) Handles SaveMenuItem.Click
        addtoDBM(Nothing, Nothing)
    End Sub
    Private Sub AddRowy(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub
    Private Sub SelectAllRowy(sender As System.Object, e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub
    Private Sub ClearSelectionRows(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub
    Private Sub AddItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub
    ''' <summary>
    ''' F5 adds a row, F6 saves, and F7 deletes the selected rows, each through the same handler as
    ''' its toolbar item.
    ''' </summary>
    Private Sub ShortcutKey(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Keys.F5) Then
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If (e.KeyCode = Keys.F6) Then
            addtoDBM(Nothing, Nothing)
        End If
        If (e.KeyCode = Keys.F7) Then
            delSelRowM(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Opens a child form with the same strings that SerahFirefiteasSetEditor uses to bind
    ''' detailRepository, and passes detailRepository itself.
    ''' </summary>
    Private Sub NewAlanIDekle(sender As System.Object, e As System.EventArgs) Handles LookupMenuItem.Click

        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144856388)), CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144118350)), Nothing, 350, 600, String.Empty, detailRepository, 40)

    End Sub

    Private Sub addNewAlanM(sender As Object, e As ItemClickEventArgs) Handles LookupItem.ItemClick
        NewAlanIDekle(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Applies only when the focused column's Tag is an Integer and the editor is a TextEdit. A Tag
    ''' of 50 caps input at 50 characters, and a Tag of -1 becomes 0, which a text editor treats as
    ''' no limit.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor

        Try
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then

                Dim rpl As RepositoryItemTextEdit = DirectCast(DataView.ActiveEditor, TextEdit).Properties
                Dim col As GridColumn = DataView.FocusedColumn
                rpl.MaxLength = Math.Max(col.Tag, 0)


            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("sbrb: " & ex.Message.ToString, 10000)
        End Try
    End Sub




End Class
