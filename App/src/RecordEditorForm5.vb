' Provides an editable grid over one aliased table, with the rows optionally filtered by the two
' integer parameters plus an extra WHERE fragment. Form_Load checks that the feature is allowed,
' reads the table schema, builds QueryString and loads the grid through LoadGridData. Only after
' that does it lay out columns, editors and widths, because those need the columns that the data
' source creates. Edits and deletions collect in the grid and in RemovePermanentData, and
' SaveChanges writes them. Form_Closing offers to save them before the form goes away.
' Double-clicking a row routes to OpenLinkedRecord, which picks a FormLauncher window from a
' numeric cell.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm5
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Declaritions "

    ''' <summary>
    ''' Optional external editor; when it is set, Form_Closed refreshes its value so the caller sees
    ''' rows added or changed here.
    ''' </summary>
    Dim LookUpEditor As DevExpress.XtraEditors.LookUpEdit

    Dim MainConnectionPointer As String
    ''' <summary>
    ''' Schema read in Form_Load; if its Fields is Nothing the form closes, so later steps may
    ''' assume it is filled.
    ''' </summary>
    Dim tblinfo_columns As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its count sizes the two blank-string lists made in
    ''' Form_Load.
    ''' </summary>
    Dim SelectedColumnsList As New List(Of String)
    Dim SortString As String
    Dim SettingName As String
    Dim LayoutName As String = CallerVerifier.GetString2(-1142526314)
    Dim CallerFcn As String
    Dim SelectString As String
    Dim QueryString As String
    Dim WhereString As String
    Dim OrderString As String
    Dim AddColumnString As String
    Dim ColumnsDataListBackUp As New List(Of String)
    Dim ColumnsDataListReset As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted but not yet saved. LoadGridData clears it, and both the close prompt
    ''' and SaveModifiedGridRows read it.
    ''' </summary>
    Dim RemovePermanentData As New List(Of String)
    ''' <summary>
    ''' Nothing in this form adds to this list or the next; both go as they are to
    ''' SaveModifiedGridRows.
    ''' </summary>
    Dim AllowEditColumns As New List(Of String)
    Dim AllowAddColumns As New List(Of String)
    Dim EditorMeldung As New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit With {.ScrollBars = ScrollBars.Vertical, .ShowIcon = False}
    Dim Aufmachung As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim DateEditor As New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Dim Par1 As Integer
    Dim Par2 As Integer
    ''' <summary>
    ''' Overwritten in the constructor with InitLanguageId, then passed to the feature check in
    ''' Form_Load.
    ''' </summary>
    Dim ConPointer As Integer = 69
    ''' <summary>
    ''' Set when Form_Load closes the form itself, so Form_Closing skips the unsaved-changes prompt.
    ''' </summary>
    Dim NoQuestionExit As Boolean = False

#End Region

    ''' <summary>
    ''' Only stores arguments; all data work waits for Form_Load. PrimaryKey becomes the key column
    ''' used to focus, delete and save rows. RemovedData and CountAllRowsWhere become Par1 and Par2,
    ''' which filter the query and seed new rows.
    ''' </summary>
    Public Sub New(ByVal AliasName As String, Optional ByVal PrimaryKey As String = "Id", Optional ByVal Name As String = "", Optional ByVal Caller As String = "-1", Optional ByVal ShowId As Boolean = True, Optional ByVal ShowRemove As Boolean = True, Optional ByVal ShowMessage As Boolean = True, Optional ByVal LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal RemovedData As Integer = 0, Optional ByVal CountAllRowsWhere As Integer = 0, Optional ByVal AddWhere As String = "", Optional ByVal InitLanguageId As Integer = 0)
        InitializeComponent()
        '============================================================================================
        MainConnectionPointer = AliasName
        ConPointer = InitLanguageId
        SettingName = PrimaryKey
        AddColumnString = AddWhere
        If Name.Length > 0 Then Me.Text = Name
        Par1 = RemovedData
        Par2 = CountAllRowsWhere

        LookUpEditor = LookUpEdit1
        CallerFcn = Caller
        ' ShowId controls whether the find-panel toggle is visible and ShowRemove controls the
        ' auto-filter toggle; the grid follows their checked state in Form_Load.
        If ShowId Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If ShowRemove Then AutoFilterRowItem.Visibility = BarItemVisibility.Always Else AutoFilterRowItem.Visibility = BarItemVisibility.Never

    End Sub

#Region " Control - Events "

    ''' <summary>
    ''' Saves the window bounds that Form_Load restores through FormLauncher.RestoreFormBounds.
    ''' </summary>
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If Not LookUpEditor Is Nothing Then Call GridHelper.RefreshLookUpValue(LookUpEditor)
    End Sub

    ''' <summary>
    ''' Asks only when the grid or RemovePermanentData holds unsaved work. The default button is No,
    ''' which closes without saving. Any exception is swallowed, so the close then goes ahead.
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            If NoQuestionExit Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(RecordGridView, RemovePermanentData) = True Then
                Dim RetValInt As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If RetValInt = System.Windows.Forms.DialogResult.Yes Then
                    RecordGridView.CloseEditor()
                    ' CloseEditor commits the open cell and UpdateCurrentRow runs ValidateRow. If
                    ' the row is rejected, nothing is saved and the close is cancelled. The
                    ' grid is not reloaded because the form is going away.
                    If RecordGridView.UpdateCurrentRow() Then
                        Call SaveChanges(False)
                        ' SaveChanges can return without saving everything; if work is still
                        ' pending, the form stays open rather than losing it.
                        If GridHelper.HasPendingChangesOrDeletions(RecordGridView, RemovePermanentData) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf RetValInt = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Must run after the data is bound and the columns are laid out, because the column lookups
    ''' fail otherwise. A failure is swallowed, and any assignments after the failing line are
    ''' skipped.
    ''' </summary>
    Private Sub SetupColumnEditors()
        Try
            ' The Tag is built by joining fixed fragments with translated ones in turn, and it is
            ' then passed as the source text for the lookup's items.
            Aufmachung.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1142526007)) _
                  & CallerVerifier.GetString2(-1142526046) & TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)) _
                  & CallerVerifier.GetString2(-1143635082) & TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)) _
                  & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144368563)) _
                  & CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142526093)) _
                  & CallerVerifier.GetString2(-1142526120) & TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)) _
                  & CallerVerifier.GetString2(-1142526146) & TranslationModule.Translate(CallerVerifier.GetString2(-1143034668)) _
                  & CallerVerifier.GetString2(-1142526180) & TranslationModule.Translate(CallerVerifier.GetString2(-1142525710)) _
                  & CallerVerifier.GetString2(-1142525777) & TranslationModule.Translate(CallerVerifier.GetString2(-1142525811)) _
                  & CallerVerifier.GetString2(-1144909988)

            Call GridHelper.BindRepositoryLookUpFromFile(Aufmachung, CStr(Aufmachung.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(Aufmachung)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144059688)).ColumnEdit = Aufmachung

            ' One date repository item serves both date columns, so a setting changed on
            ' DateEditor affects both.
            DataGrid.RepositoryItems.Add(DateEditor)
            RecordGridView.Columns(CallerVerifier.GetString2(-1142525826)).ColumnEdit = DateEditor
            RecordGridView.Columns(CallerVerifier.GetString2(-1144104745)).ColumnEdit = DateEditor

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Applies the column widths stored under LayoutName to RecordGridView, whatever view is passed
    ''' in.
    ''' </summary>
    Private Sub LoadColumnsWidth(ByVal View As GridView)
        Try
            Call GridHelper.ApplyColumnWidths(DataGrid, RecordGridView, Me, LayoutName, False, False)
        Catch
        End Try
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            ' When the feature is not allowed, the wait form is closed first so the error box is
            ' not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(ConPointer, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & ConPointer & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                NoQuestionExit = True
                Me.Close()
            End If

            ' Restores the saved bounds; 900 by 600 is passed for the case where no saved bounds
            ' are used.
            Call FormLauncher.RestoreFormBounds(Me, 900, 600)

            tblinfo_columns = DataAccess2.GetTableSchema(MainConnectionPointer)
            If tblinfo_columns.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144059688), CallerVerifier.GetString2(-1144074188), tblinfo_columns)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142525826), CallerVerifier.GetString2(-1142525873), tblinfo_columns)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104745), CallerVerifier.GetString2(-1142525896), tblinfo_columns)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142525459), CallerVerifier.GetString2(-1142525441), tblinfo_columns)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142525484), CallerVerifier.GetString2(-1142525484), tblinfo_columns)

            ' Par1 of zero or more with Par2 above zero filters on both values. Par1 of zero or
            ' more with Par2 of zero filters on Par1 alone. Par1 of -1 drops the filter and resets
            ' Par1 to 0, so new rows get 0 and row adding stays on. Any other pair leaves
            ' WhereString unset before the merge below.
            If Par1 >= 0 And Par2 > 0 Then
                WhereString = CallerVerifier.GetString2(-1142525532) & Par1 & CallerVerifier.GetString2(-1142525515) & Par2 & CallerVerifier.GetString2(-1144100262)
            ElseIf Par1 >= 0 And Par2 = 0 Then
                WhereString = CallerVerifier.GetString2(-1142525532) & Par1 & CallerVerifier.GetString2(-1144100262)
            ElseIf Par1 = -1 Then
                Par1 = 0
                WhereString = String.Empty
            End If
            ' Merges the caller's extra condition (AddWhere) into the filter built above.
            WhereString = DataAccess.BuildWhereClause(WhereString, AddColumnString, False, CallerVerifier.GetString2(-1144148584), CallerVerifier.GetString2(-1144148586))
            OrderString = String.Empty
            SelectString = CallerVerifier.GetString2(-1142525539)
            QueryString = DataAccess.JoinNonEmpty(SelectString, WhereString, OrderString)

            ' Loads the data before any column work, because the grid's columns come from this
            ' data source.
            Call LoadGridData()

            Call GridHelper.ApplyColumnLayout(RecordGridView, tblinfo_columns, SelectedColumnsList)
            Call SetupColumnEditors()
            Call LoadColumnsWidth(RecordGridView)

            Call GridHelper.HideGridColumn(RecordGridView, CallerVerifier.GetString2(-1144101327))
            Call GridHelper.HideGridColumn(RecordGridView, CallerVerifier.GetString2(-1142525484))
            ' This column is seeded from Par1 in InitNewRow and later read by MenuOpenItem_Click,
            ' so users cannot edit it.
            RecordGridView.Columns(CallerVerifier.GetString2(-1144059688)).OptionsColumn.AllowEdit = False

            ' Example: Par1 = 3 and Par2 = 0 lists only rows for 3 and turns off every way to add
            ' a row, both the new-item row and the add commands.
            If Par2 = 0 And Par1 > 0 Then
                RecordGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                RecordGridView.OptionsView.NewItemRowPosition = NewItemRowPosition.None
                AddRowItem.Enabled = False
                MenuAddRowItem.Visible = False
            End If

            ColumnsDataListBackUp = DataAccess.CreateBlankStrings(SelectedColumnsList.Count)
            ColumnsDataListReset = DataAccess.CreateBlankStrings(SelectedColumnsList.Count)

            ' The handlers are called directly so the grid matches the checked state the toggles
            ' start with.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)

            ' Forces the grid to build its rows now, so FocusRowByValue can find the row whose key
            ' column equals Caller.
            DataGrid.ForceInitialize()

            If CallerFcn <> CallerVerifier.GetString2(-1144004860) Then Call GridHelper.FocusRowByValue(RecordGridView, CallerFcn, SettingName)

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translates the form's texts whether loading succeeded or failed.
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the grid from QueryString behind a wait form. Queued deletions are dropped because
    ''' the freshly read rows replace them. On a load error the previous data source stays, and the
    ''' wait form is always closed.
    ''' </summary>
    Private Sub LoadGridData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            RemovePermanentData.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(QueryString, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Call LoadGridData()
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only an explicit Yes deletes; No and Cancel both leave the selection alone.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Removes the selected rows from the grid and queues their SettingName keys in
            ' RemovePermanentData; the database changes only on save.
            Call GridHelper.CollectAndDeleteSelectedRows(RecordGridView, RemovePermanentData, SettingName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and the preview commands open the preview, so printing always goes through
    ''' it.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        RecordGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            ' The find panel is allowed and pinned visible together, so turning the toggle off
            ' hides it completely.
            RecordGridView.OptionsFind.AllowFindPanel = True : RecordGridView.OptionsFind.AlwaysVisible = True
            RecordGridView.ShowFindPanel()
        Else
            RecordGridView.OptionsFind.AllowFindPanel = False : RecordGridView.OptionsFind.AlwaysVisible = False
            RecordGridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        RecordGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick

        ' CloseEditor commits the open cell, and UpdateCurrentRow runs ValidateRow; a rejected row
        ' means nothing is saved.
        RecordGridView.CloseEditor()
        If RecordGridView.UpdateCurrentRow() Then Call SaveChanges(True)

    End Sub

    ''' <summary>
    ''' Disables SaveItem while the save runs, so the button cannot start a second save meanwhile.
    ''' It reloads only when the save succeeded and RefreshView is True; the close path passes
    ''' False. Errors are swallowed, and the button is enabled again in Finally.
    ''' </summary>
    Private Sub SaveChanges(ByVal RefreshView As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, RecordGridView, MainConnectionPointer, SelectString, SettingName, tblinfo_columns, SelectedColumnsList, ColumnsDataListBackUp, RemovePermanentData, AllowEditColumns, AllowAddColumns, False) Then
                If RefreshView Then Call LoadGridData()
            End If

        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordGridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles RecordGridView.CellValueChanged

    End Sub

    ''' <summary>
    ''' Seeds each new row with today's date and with Par2 and Par1. This means rows added here
    ''' belong to the same filter as the loaded rows.
    ''' </summary>
    Private Sub RecordGridView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles RecordGridView.InitNewRow
        Try

            RecordGridView.SetRowCellValue(e.RowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1142525826)), AppHelper.GetTodayShortDate())
            RecordGridView.SetRowCellValue(e.RowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1142525484)), Par2)
            RecordGridView.SetRowCellValue(e.RowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144059688)), Par1)

        Catch : End Try

    End Sub

    Private Sub RecordGridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' Suppresses the grid's own error dialog for a rejected row; the row stays in edit mode
        ' and UpdateCurrentRow reports failure to the save paths.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Four columns must be filled and one must hold a non-empty string. If a check throws, the
    ''' exception is swallowed and the row passes unless an earlier check already marked it invalid.
    ''' </summary>
    Private Sub RecordGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)

            Call GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144059688), e, True)
            Call GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1142525484), e, True)
            Call GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1142525826), e, True)
            Call GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144104745), e, True)

            Call GridHelper.ValidateNonEmptyString(View, CallerVerifier.GetString2(-1142525459), e)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown

        ' Same confirmation and queued deletion as DeleteItem_ItemClick, but reached with the
        ' Delete key on the grid.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            Call GridHelper.CollectAndDeleteSelectedRows(RecordGridView, RemovePermanentData, SettingName)
        End If

    End Sub

    Private Sub MenuSaveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSaveItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub MenuDeleteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDeleteItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub MenuAddRowItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAddRowItem.Click
        RecordGridView.AddNewRow()
    End Sub

    Private Sub MenuSelectAllItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSelectAllItem.Click
        RecordGridView.SelectAll()
    End Sub

    Private Sub MenuClearSelectionItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuClearSelectionItem.Click
        RecordGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        RecordGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes. Keys pressed inside the grid reach this handler only
    ''' when the form's KeyPreview is enabled.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub RecordGridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles RecordGridView.DoubleClick
        MenuOpenItem_Click(Nothing, Nothing)
    End Sub

    Private Sub MenuOpenItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuOpenItem.Click
        Try
            ' CByte and CInt throw on an empty or out-of-range cell, for example on the new-item
            ' row; the Catch then ignores the request silently.
            Dim RailroadNo As Byte = CByte(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144059688))))
            Dim TrackNo As Integer = CInt(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1142525484))))
            Call OpenLinkedRecord(RailroadNo, TrackNo)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the window to open from RailroadNo and passes TrackNo to it. 0 shows a warning, 1 to
    ''' 8 each open a different FormLauncher window, and any higher value does nothing. Errors from
    ''' the opened window are shown in a message box.
    ''' </summary>
    Private Sub OpenLinkedRecord(ByVal RailroadNo As Byte, ByVal TrackNo As Integer)
        Try
            If RailroadNo = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142525609)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf RailroadNo = 1 Then
                Call FormLauncher.OpenGridDetail(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            ElseIf RailroadNo = 2 Then
                Call FormLauncher.OpenGridWindow(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing)
            ElseIf RailroadNo = 3 Then
                Call FormLauncher.OpenLookUpSearchGrid(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
            ElseIf RailroadNo = 4 Then
                Call FormLauncher.OpenRepositoryLookUpGrid(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
            ElseIf RailroadNo = 5 Then
                Call FormLauncher.OpenLookUpEditGrid(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327))
            ElseIf RailroadNo = 6 Then
                Call FormLauncher.OpenGridBrowser(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
            ElseIf RailroadNo = 7 Then
                Call FormLauncher.ShowGridExportDialog(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            ElseIf RailroadNo = 8 Then
                Call FormLauncher.ShowGridReport(Me, TrackNo, Nothing, String.Empty, Nothing, False, Nothing, Nothing)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
