' Shows the rows of one database table in a DevExpress grid where the user can add, edit, delete
' and save them, and can hand a value back to the window that opened it. Load checks the feature
' permission, reads the table schema into columnInfo, builds the SQL once into fullSql, fills the
' grid and then fits columns, lookup editors and the initial focus. Deletions are queued in
' deletedKeys and only sent when SaveChanges passes them to GridHelper together with the edited
' rows. A successful save sets canreturn, and on close that flag decides whether the caller's
' LookUpEdit or repository item is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class GridEditorForm
    Dim lookupTxtEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The table every query, save and close-time lookup works on is fixed here from GetString2;
    ''' the tabella constructor argument is only kept in tabName.
    ''' </summary>
    Dim sourceTable As String = CallerVerifier.GetString2(-1144025244)
    Dim columnInfo As ProcessingState.ColumnLists = Nothing
    Dim columnNames As New List(Of String)
    Dim _globFilter As String
    Dim posIdTab As String
    Dim tabName As String
    Dim viewid As String
    Dim RootProgr As String
    Dim selectSql As String
    Dim fullSql As String
    Dim whereSql As String
    Dim orderColumn As String
    Dim defaultValues As New List(Of String)
    Dim originalValues As New List(Of String)
    Dim deletedKeys As New List(Of String)
    Dim ListViewReadOnly As New List(Of String)
    Dim TotalGlobLen As New List(Of String)
    '********** Eventuale RepositoryItemLookUp: utile per aggiornamento automatico dal campo Lookup
    Dim reffRepoItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Grid row count taken right after the first load; FormClosed compares against it to tell
    ''' whether rows were added since.
    ''' </summary>
    Dim MobileContRowCount As Integer = 0
    ''' <summary>
    ''' Set only after GridHelper reports a successful save; until then closing leaves the caller's
    ''' editor and repository item untouched.
    ''' </summary>
    Private canreturn As Boolean = False
    Dim colrepoColl As New List(Of String)
    Dim linkedRepoItem As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim provincia_Repo As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim comuneRepo As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Raised when Load closes the form for a missing permission, so FormClosing skips the
    ''' unsaved-changes prompt.
    ''' </summary>
    Private justChecking As Boolean = False

    ''' <summary>
    ''' poscol names the key column used for focusing, deleting and saving rows; headerTitle
    ''' replaces the caption only when non-empty; cod_ritorno is the key to focus after loading;
    ''' fld_out and RepItem are the caller's editors refreshed on close. _canview sets the
    ''' visibility of the find-panel toggle and _canFind that of the auto-filter toggle.
    ''' </summary>
    Sub New(Optional poscol As String = "Id", Optional ByVal headerTitle As String = "", Optional tabella As String = "", Optional cod_ritorno As String = "-1", Optional _canview As Boolean = True, Optional _canFind As Boolean = True, Optional canreload As Boolean = True, Optional fld_out As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional RepItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()

        posIdTab = poscol
        If headerTitle.Length > 0 Then Me.Text = headerTitle

        lookupTxtEdit = fld_out

        reffRepoItem = RepItem

        RootProgr = cod_ritorno

        tabName = tabella

        If _canview Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If _canFind Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub GridEditorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close, matching the RestoreFormBounds call in Load.
        FormLauncher.SaveFormBounds(Me)

        If canreturn Then
            'fornisce selezionato all'editor selezionato
            If lookupTxtEdit IsNot Nothing Then

                GridHelper.RefreshLookUpValue(lookupTxtEdit)
                ' When the caller's editor no longer holds a valid value and the grid has more
                ' rows than at load, its EditValue becomes the integer from a query built from
                ' fixed text, posIdTab and sourceTable.
                If Not GridHelper.ValidateLookUpEdit(lookupTxtEdit, String.Empty, False, False) And GridView.DataRowCount > MobileContRowCount Then lookupTxtEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & posIdTab & CallerVerifier.GetString2(-1144201438) & sourceTable)
            End If

            '********** Aggiorna la RepositoryItem Coinvolta nel mapping
            If reffRepoItem IsNot Nothing Then
                GridHelper.InitLookUpRepository(reffRepoItem)
            End If
        End If
    End Sub

    Private Sub GridEditorForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If justChecking Then Exit Sub
            ' deletedKeys is passed too, so rows removed but not yet saved also count as pending
            ' work.
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' The default button is No, which closes the form and drops the changes; Cancel
                ' keeps it open.
                If answer = DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' UpdateCurrentRow fails when the focused row does not pass ValidateRow, and
                    ' the close is cancelled so the user can correct it.
                    If GridView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                    ' Checked again after saving: if anything is still pending, the save did not
                    ' complete and the form stays open.
                    If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths(sender As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Column names come from GetString2; a missing column throws, and the empty Catch
            ' leaves the remaining widths unset.
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            GridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 50
            GridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 400
            GridView.Columns(CallerVerifier.GetString2(-1144229977)).Width = 230
            GridView.Columns(CallerVerifier.GetString2(-1144229977)).Width = 230
        Catch
        End Try
    End Sub


    Private Sub addEdiVar()
        Try

            ' The Tag text is built from three pieces and is then passed as the source argument to
            ' BindRepositoryLookUpFromFile.
            provincia_Repo.Tag = CallerVerifier.GetString2(-1144670670) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144255356), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindRepositoryLookUpFromFile(provincia_Repo, CStr(provincia_Repo.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 14)
            ' Each repository item is registered with the grid control before being set as a
            ' column's editor.
            GridControl.RepositoryItems.Add(provincia_Repo)
            GridView.Columns(CallerVerifier.GetString2(-1144231079)).ColumnEdit = provincia_Repo

            comuneRepo.Tag = CallerVerifier.GetString2(-1144670309) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254987), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindRepositoryLookUpFromFile(comuneRepo, CStr(comuneRepo.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 14)
            GridControl.RepositoryItems.Add(comuneRepo)
            GridView.Columns(CallerVerifier.GetString2(-1144230953)).ColumnEdit = comuneRepo


        Catch ex As Exception
            ' Any failure while binding either lookup is shown as a timed alert instead of
            ' stopping Load.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub GridEditorForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(66, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 66 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Me.Close runs during Load, so this flag has to be raised first to keep
                ' FormClosing from prompting.
                justChecking = True
                Me.Close()
            End If


            FormLauncher.RestoreFormBounds(Me, 760, 700)

            'ricava json da tabella
            columnInfo = DataAccess2.GetTableSchema(sourceTable)

            ' With no field schema the grid cannot be laid out or saved, so the form closes and
            ' returns before any SQL is built.
            If columnInfo.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Layout values are written into columnInfo before ApplyColumnLayout reads it further
            ' down.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), columnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), columnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144231079), CallerVerifier.GetString2(-1144669984), columnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144230953), CallerVerifier.GetString2(-1144670029), columnInfo)

            selectSql = CallerVerifier.GetString2(-1144670130) & sourceTable
            whereSql = CallerVerifier.GetString2(-1144672165)
            orderColumn = CallerVerifier.GetString2(-1144101327)
            ' fullSql is assembled once here; LoadData reuses it on every refresh, so later
            ' changes to selectSql, whereSql or orderColumn are not reflected until it is rebuilt.
            fullSql = DataAccess.JoinNonEmpty(selectSql, whereSql, orderColumn)

            '*** load view into grid
            LoadData()
            ' Must run right after the first LoadData so it counts only the rows that came from
            ' the database.
            MobileContRowCount = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, columnInfo, columnNames)
            ' The count is read after columnNames has gone through ApplyColumnLayout; before that
            ' call the list is empty, so moving these lines up would give zero-length lists.
            defaultValues = DataAccess.CreateBlankStrings(columnNames.Count)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)

            GridView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly so the grid options follow the toggles' initial
            ' checked states, which change no CheckedChanged event at startup.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            addEdiVar()
            SetColumnWidths(GridView)
            ' The grid is forced to initialize so that FocusRowByValue can find the row by its
            ' key.
            GridControl.ForceInitialize()

            ' The focus request is skipped when RootProgr equals a fixed GetString2 value; any
            ' other value is looked up in the posIdTab column.
            If RootProgr <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(GridView, RootProgr, posIdTab)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error, so the form is translated whether or not loading
            ' succeeded.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub

    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Queued deletions are discarded on every reload, because the reloaded data already
            ' contains the rows that were not saved as deleted.
            deletedKeys.Clear()

            ' The data source is replaced as a whole, which also drops any unsaved edits in the
            ' grid.
            GridControl.DataSource = DataAccess2.FillDataTable(fullSql, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            ' The wait form closes in Finally, so a failed query cannot leave it on screen.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The focused row is restored by handle, which is a position, so after a reload that
            ' adds or removes rows a different record may get the focus.
            Dim h As Integer = GridView.FocusedRowHandle
            LoadData()
            GridView.FocusedRowHandle = h
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch
        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Any answer other than Yes, including closing the box, aborts; No is the default
            ' button.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' Selected rows go into deletedKeys through posIdTab, to be sent to the database by
            ' the next save.
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, posIdTab)

        Catch
        End Try
    End Sub


    Private Sub PrintAction(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are set together; changing only one would let the panel
        ' stay hidden or be reopened.
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True


            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        GridView.CloseEditor()
        ' UpdateCurrentRow returns False when the focused row fails validation, and in that case
        ' nothing is saved.
        If (GridView.UpdateCurrentRow()) Then
            SaveChanges(True)
        End If

    End Sub

    'Salva in tabella collegata
    Private Sub SaveChanges(refreshAfter As Boolean)
        Try
            ' Save is disabled during the save so it cannot be triggered again; Finally enables it
            ' even when an exception is swallowed.
            SaveItem.Enabled = False
            ' The edited rows, the queued deletions and the blank defaults sized in Load all go
            ' into one GridHelper call, which returns True on success.
            If GridHelper.SaveModifiedGridRows(Me, GridView, sourceTable, selectSql, posIdTab, columnInfo, columnNames, defaultValues, deletedKeys, Nothing, Nothing, False) Then
                canreturn = True
                If refreshAfter Then
                    ' Refreshing reloads from the database and clears deletedKeys, so the grid
                    ' matches what was stored.
                    RefreshItem_ItemClick(Nothing, Nothing)
                End If
            End If

        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged

    End Sub

    Private Sub GridView_InvalidRowException(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction stops the grid's own error dialog when ValidateRow rejects a row, leaving the
        ' messages to the ValidateColumnNotEmpty calls.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub


    Private Sub GridView_ValidateRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Two columns must not be empty before a row is accepted; a row that fails here makes
            ' UpdateCurrentRow return False in save and close.
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144123753), e, True)
        Catch
        End Try

    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same confirmation as DeleteItem, repeated here so the Delete key behaves like the
            ' toolbar button.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, posIdTab)

        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelTutto(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub RemoveSelVoice(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridEditorForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, reusing the toolbar handlers.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        ' A new row has no key yet, and CInt on DBNull would throw, so double-clicking such a row
        ' does nothing.
        If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327)))), GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
    End Sub

    Private Sub ViewDetailMenuItem_Click(sender As Object, e As EventArgs) Handles ViewDetailMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub OpenApmMenuItem_Click(sender As Object, e As EventArgs) Handles OpenApmMenuItem.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' A new window is created only when ActivateOwnedForm returns False; otherwise the
            ' existing one is brought forward.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207682)) Then
                Dim editorWin As New GridEditorForm8(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                ' Because it is an owned form, the new window is minimized and closed along with
                ' this one.
                Me.AddOwnedForm(editorWin)
                editorWin.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenAdjMenuItem_Click(sender As Object, e As EventArgs) Handles OpenAdjMenuItem.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207715)) Then
                ' Opened with the same arguments as the window in OpenApmMenuItem_Click; only the
                ' form type and the name passed to ActivateOwnedForm differ.
                Dim recordWin As New RecordEditorForm3(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(recordWin)
                recordWin.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenAzzMenuItem_Click(sender As Object, e As EventArgs) Handles OpenAzzMenuItem.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207912)) Then
                ' linkedRepoItem is passed as the RepItem argument, so that window receives this
                ' form's repository item.
                Dim selectWin As New RecordGridForm38(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, linkedRepoItem)
                Me.AddOwnedForm(selectWin)
                selectWin.Show()
            End If
        Catch
        End Try
    End Sub

End Class
