''' <summary>
''' Shows a database table in an editable DevExpress grid, saves edits and deletions back through
''' GridHelper, and then refreshes the control that opened it. Load checks feature access, reads the
''' table schema into columnLists, builds selectQuery and fills the grid through ShowTheGrid. It
''' then sets up the column layout, the find panel, the auto-filter row and the lookup editors.
''' Deletes from the toolbar, the context menu, F7 or the Delete key all add keys to deletedRows,
''' and saves from the toolbar, the menu or F6 all pass through SaveItem_ItemClick to SaveIt. When
''' the form closes, unsaved work prompts the user, and after any successful save the caller's
''' lookup or repository item is reloaded.
''' </summary>
Public Class GridDataForm

#Region "Classwide Variables Definmitions"
    ''' <summary>
    ''' Joined into tableName and the scalar query run on close, and passed to GetTableSchema and
    ''' SaveModifiedGridRows.
    ''' </summary>
    Private formCode As String = ""
    ''' <summary>
    ''' Schema read on load; when its Fields is Nothing the load stops and the form closes.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout during load; its Count sizes originalValues and changedValues.
    ''' </summary>
    Private columnNames As New List(Of String)
    Private spareName As String
    Private keyColumn As String
    Private toolTipText As String
    Private spareValue As String

    'The main select query
    Private focusValue As String
    Private tableName As String
    Private selectQuery As String
    Private whereClause As String
    Private orderClause As String

    'saving lists
    Private originalValues As New List(Of String)
    Private changedValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows the user deleted, gathered by CollectAndDeleteSelectedRows, sent with the save
    ''' and cleared on every reload in ShowTheGrid.
    ''' </summary>
    Private deletedRows As New List(Of String)

    'repository items
    Private lookupItems As New List(Of String)
    Private lookupColumns As New List(Of String)
    ''' <summary>
    ''' Caller's repository item, reinitialised on close when a save succeeded.
    ''' </summary>
    Private callerRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first fill; on close a higher DataRowCount means rows were added.
    ''' </summary>
    Private initialRowCount As Integer = 0 'datarowcount
    ''' <summary>
    ''' Set by a successful SaveIt and never cleared, so one good save anywhere in the form's life
    ''' triggers the refresh on close.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private firstColumnRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit 'for selected clm
    Private secondColumnRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit 'for selected clm
    Private spareList As New List(Of String)
    ''' <summary>
    ''' Set when the access check fails so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private accessDenied As Boolean = False
#End Region

#Region "Properties"
    'opening form parameters
    Private callerLookUp As DevExpress.XtraEditors.LookUpEdit
#End Region

#Region "Form Construction"
    ''' <summary>
    ''' clmN is the key column used for deletes, saves and focusing, FId is the key value to focus
    ''' after load, and FrmName replaces the caption only when it is non-empty. NIID and
    ''' NationalCode show or hide the find-panel and auto-filter toggles.
    ''' </summary>
    Public Sub New(Optional ByVal clmN As String = "Id",
                   Optional ByVal FrmName As String = "",
                   Optional ByVal toolTip As String = "", Optional ByVal FId As String = "-1",
                   Optional ByVal NIID As Boolean = True,
                   Optional ByVal NationalCode As Boolean = True,
                   Optional ByVal showOnColName As Boolean = True,
                   Optional ByVal Marketing As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional ByVal riLoc As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        keyColumn = clmN
        If FrmName.Length > 0 Then Me.Text = FrmName
        callerLookUp = Marketing
        callerRepository = riLoc
        focusValue = FId
        toolTipText = toolTip
        ' Hiding a toggle hides only the bar item; Load still applies its Checked state through
        ' FindIt and AutoFilterator.
        If NIID Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If NationalCode Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub


#End Region

#Region "Form Controls"

    ''' <summary>
    ''' Window bounds are saved on every close; the caller is refreshed only after a successful
    ''' save.
    ''' </summary>
    Private Sub armBasicInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved Then
            If Not callerLookUp Is Nothing Then
                GridHelper.RefreshLookUpValue(callerLookUp)
                ' After the caller's lookup is reloaded, if it fails validation and rows were
                ' added, the caller receives the scalar result of a query built from keyColumn and
                ' formCode.
                If Not GridHelper.ValidateLookUpEdit(callerLookUp, String.Empty, False, False) And Me.GridView.DataRowCount > initialRowCount Then callerLookUp.EditValue = DataAccess2.ExecuteScalarInt("" & keyColumn & "" & formCode)
            End If
            If Not callerRepository Is Nothing Then GridHelper.InitLookUpRepository(callerRepository)
        End If
    End Sub

    ''' <summary>
    ''' Any exception is swallowed, so a failure here lets the close go ahead.
    ''' </summary>
    Private Sub armBasicInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' After a denied load there is nothing to save, so the prompt is skipped.
            If accessDenied Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView, deletedRows) Then
                Dim rt As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Yes saves, Cancel keeps
                ' the form open, and No closes it without saving.
                If rt = Windows.Forms.DialogResult.Yes Then
                    Me.GridView.CloseEditor()
                    ' CloseEditor commits the value in the open cell editor, and UpdateCurrentRow
                    ' posts the row. SaveIt runs only if the row passes validation. It gets False
                    ' because the form is closing and a reload would be wasted. The form stays
                    ' open when the row fails validation or the save fails.
                    If Me.GridView.UpdateCurrentRow() Then
                        Call SaveIt(False)
                        ' SaveIt returns nothing, so the pending-change check is repeated to find
                        ' out whether the save took effect.
                        If GridHelper.HasPendingChangesOrDeletions(Me.GridView, deletedRows) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf rt = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each repository keeps its query text in Tag, is bound with Id as the value member, is
    ''' registered in the grid's RepositoryItems and is then set as a column's editor. Any error
    ''' shows its message in a timed alert for 10000 ms.
    ''' </summary>
    Private Sub repositoryItemMaker()
        Try
            'First Repositories are only For specific Columns
            firstColumnRepository.Tag = "simple query :" & DataAccess.FormatLabelText("", "Id", False) & " order by Id"
            GridHelper.BindRepositoryLookUpFromFile(firstColumnRepository, CStr(firstColumnRepository.Tag), "", "", "Id", False, 14)
            Me.DataGrid.RepositoryItems.Add(firstColumnRepository)
            GridView.Columns("").ColumnEdit = firstColumnRepository

            secondColumnRepository.Tag = "simple query :" & DataAccess.FormatLabelText("", "Id", False) & " order by Id"
            GridHelper.BindRepositoryLookUpFromFile(secondColumnRepository, CStr(secondColumnRepository.Tag), "", "", "Id", False, 14)
            Me.DataGrid.RepositoryItems.Add(secondColumnRepository)
            GridView.Columns("").ColumnEdit = secondColumnRepository

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Hides one column and sets fixed widths on four others; if any column is missing, the
    ''' exception ends the remaining settings silently.
    ''' </summary>
    Private Sub adjustTheGridControl(ByVal _grv As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.GridView.Columns("").Visible = False
            Me.GridView.Columns("").Width = 100
            Me.GridView.Columns("").Width = 290
            Me.GridView.Columns("").Width = 100
            Me.GridView.Columns("").Width = 100
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Exits when the main menu is not configured. Load's Finally passes IsConfigured, so when the
    ''' guard is passed, showFind is always True there.
    ''' </summary>
    Private Sub GridControlLayouter(ByVal showFind As Boolean)
        Try
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ToggleColumnEditable(Me.GridView, "", showFind, MainMenuHelper.IsColumnEditRestricted)
        Catch
        End Try
    End Sub

#End Region

#Region "Buttons Click"
    ''' <summary>
    ''' Order matters: the schema comes before the layout, the first fill before initialRowCount,
    ''' ApplyColumnLayout before the lists sized from columnNames, and ForceInitialize before the
    ''' row is focused.
    ''' </summary>
    Private Sub armBasicInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '==========================================================================
            'Form Checking for Access
            If Not MainMenuHelper.IsFeatureAllowed(237, "") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("") & CStr(237) & "" & AppHelper.AppInfo, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ' Set before Close so FormClosing does not prompt about changes.
                accessDenied = True
                Me.Close()
            End If
            '============================================================================
            FormLauncher.RestoreFormBounds(Me, 760, 700)
            '=============================================================================
            'Lets Populate the form information
            columnLists = DataAccess2.GetTableSchema(formCode)
            ' No schema fields means nothing can be shown, so the user is told and the form closes
            ' before any query runs.
            If columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue("", "Id", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            GridHelper.SetColumnLayoutValue("", "", columnLists)
            '============================================================================
            tableName = "" & formCode
            whereClause = String.Empty
            orderClause = String.Empty
            ' Built once per load; refresh and post-save reloads reuse it.
            selectQuery = DataAccess.JoinNonEmpty(tableName, whereClause, orderClause)

            '=============================================================================
            ShowTheGrid()
            '------------------------------------------------------------------------------------------
            initialRowCount = Me.GridView.DataRowCount
            GridHelper.ApplyColumnLayout(Me.GridView, columnLists, columnNames)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            changedValues = DataAccess.CreateBlankStrings(columnNames.Count)
            Me.GridView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing arguments to apply the toggles' initial Checked states.
            FindIt(Nothing, Nothing)
            AutoFilterator(Nothing, Nothing)
            repositoryItemMaker()
            adjustTheGridControl(Me.GridView)
            '================================================
            Me.DataGrid.ForceInitialize()
            ' Skipped only when focusValue equals that fixed text; the default FId of "-1" still
            ' goes to FocusRowByValue.
            If focusValue <> " Not SHabt Nashode" Then GridHelper.FocusRowByValue(Me.GridView, focusValue, keyColumn)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs after failures and after the early Exit Sub as well, so editability and
            ' translation are always applied.
            GridControlLayouter(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form, discards pending deletions and rebinds the grid to a fresh DataTable from
    ''' selectQuery. Errors are swallowed and the wait form is closed in every case.
    ''' </summary>
    Private Sub ShowTheGrid()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedRows.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, "")
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads without prompting, so unsaved edits and deletions are dropped.
    ''' </summary>
    Private Sub bbtn_refresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ShowTheGrid()
    End Sub

    ''' <summary>
    ''' Only Yes deletes; No and Cancel do nothing, and the default button is No. Deleted keys stay
    ''' in deletedRows until a save or reload.
    ''' </summary>
    Private Sub bbtn_delete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, deletedRows, keyColumn)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the preview and print items open the print preview.
    ''' </summary>
    Private Sub bbtn_print_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviewItem.ItemClick, PrintItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together so the panel neither stays open when
    ''' disabled nor hides when enabled.
    ''' </summary>
    Private Sub FindIt(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterator(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Shared entry for the toolbar, the menu and F6; the row must pass validation before anything
    ''' is saved, and the grid is then reloaded.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow() Then Call SaveIt(True)
    End Sub

    ''' <summary>
    ''' SaveItem is disabled while saving to block repeat clicks and is re-enabled in Finally even
    ''' when the save throws. A False result leaves dataSaved unchanged and skips the reload. When
    ''' gotoEdit is True, a successful save reloads the grid, which also empties deletedRows.
    ''' </summary>
    Private Sub SaveIt(ByVal gotoEdit As Boolean)
        Try
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView,
                          formCode, tableName, keyColumn, columnLists,
                          columnNames, originalValues,
                          deletedRows, Nothing, Nothing, False) Then
                dataSaved = True
                If gotoEdit Then ShowTheGrid()
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub grv_main_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's own error message when a row fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Requires two columns to be non-empty, reporting through e so that UpdateCurrentRow fails and
    ''' saving or closing is blocked.
    ''' </summary>
    Private Sub grv_main_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key on the grid uses the same confirmation and delete path as the toolbar button.
    ''' </summary>
    Private Sub grc_main_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then GridHelper.CollectAndDeleteSelectedRows(Me.GridView, deletedRows, keyColumn)
        End If
    End Sub

    Private Sub saveFromMenu(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub deleteFromMenu(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        bbtn_delete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub addNewrow(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        Me.GridView.AddNewRow()
    End Sub

    Private Sub selectAll(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.GridView.SelectAll()
    End Sub

    Private Sub unselectAll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' F6 saves and F7 deletes, through the same handlers as the toolbar.
    ''' </summary>
    Private Sub armBasicInfo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If (e.KeyCode = Keys.F6) Then Me.SaveItem_ItemClick(Nothing, Nothing)
        If (e.KeyCode = Keys.F7) Then Me.bbtn_delete_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the lookup search grid for the focused row's value converted to
    ''' an Integer; DBNull cells are ignored.
    ''' </summary>
    Private Sub RetToMain(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick
        If Not Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns("")) Is DBNull.Value Then
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(""))), Me.DataGrid, String.Empty, Nothing, False, Nothing, Me.GridView, Nothing, "", Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Context-menu route to the same open-record action as a double-click.
    ''' </summary>
    Private Sub RetToMainCM(ByVal sender As Object, ByVal e As EventArgs) Handles OpenRecordMenuItem.Click
        RetToMain(Nothing, Nothing)
    End Sub

#End Region

End Class
