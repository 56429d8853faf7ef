' A maintenance grid window that loads the rows of one table into RecordsView, lets the user add,
' edit and delete rows in place, and writes all pending edits and deletions back in one save. Load
' checks access, reads the column schema for the layout, labels the columns, then calls LoadData
' and configures editors, widths and the find and filter options. Deleted row keys build up in
' deletedKeys until a save or reload, and the closing handler offers to save whatever is still
' pending. While it is open, the form registers itself with ServiceRegistry and clears that entry
' when it closes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm61
    ''' <summary>
    ''' Optional lookup on the calling form; when it is set, it is refreshed after this window
    ''' closes so that rows added here can be chosen there.
    ''' </summary>
    Private sourceLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Private layoutName As String
    ''' <summary>
    ''' Schema read for layoutName in Load. Its Fields being Nothing makes the form close at once,
    ''' and the same object is later handed to the layout and save helpers.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Only ApplyColumnLayout fills this list in Load. Its count sets the size of originalValues
    ''' and spareValues, and it is handed to SaveModifiedGridRows.
    ''' </summary>
    Private columnNames As New List(Of String)()
    Private keyFieldName As String
    Private initialKeyValue As String
    Private dataTableName, selectQuery, filterText, orderColumn As String
    ''' <summary>
    ''' deletedKeys collects the key values of rows removed from the grid. It is read by the
    ''' pending-changes check and the save, and LoadData empties it because a reload discards the
    ''' removals.
    ''' </summary>
    Private originalValues, spareValues, deletedKeys As New List(Of String)
    Private lookUpEditor As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Shared date editor for UpdatedDate. ConfigureColumns turns on UseMaskAsDisplayFormat, so the
    ''' mask also controls how cells show when they are not being edited.
    ''' </summary>
    Private dateEditor As New RepositoryItemDateEdit() With {.EditMask = "dd/MM/yyyy HH:mm ", .VistaEditTime = DevExpress.Utils.DefaultBoolean.[True], .VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]}
    ''' <summary>
    ''' Set when the access check fails, so that closing skips the unsaved-changes prompt.
    ''' </summary>
    Private skipClosePrompt As Boolean = False

    ''' <summary>
    ''' Only stores its arguments and sets captions and visibility here; no data is read until Load.
    ''' A keyValue of "-1" means no row is focused after loading, and an empty caption keeps the
    ''' designer title.
    ''' </summary>
    Public Sub New(ByVal layout As String, ByVal Optional keyField As String = "Id", ByVal Optional caption As String = "", ByVal Optional keyValue As String = "-1", ByVal Optional showFindItem As Boolean = True, ByVal Optional showFilterItem As Boolean = True, ByVal Optional reserved As Boolean = True, ByVal Optional lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing)
        MyBase.New()

        InitializeComponent()
        layoutName = layout : keyFieldName = keyField
        If caption.Length > 0 Then Me.Text = caption
        sourceLookUpEdit = lookUpEdit : initialKeyValue = keyValue
        ' Hiding a check item only removes the toggle. Its Checked state is still applied to the
        ' view in Load.
        If showFindItem Then Me.FindPanelCheckItem.Visibility = BarItemVisibility.Always Else Me.FindPanelCheckItem.Visibility = BarItemVisibility.Never
        If showFilterItem Then Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Never

    End Sub

    Private Sub RecordGridForm61_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Refreshes the caller's lookup after the bounds are saved, so a new record from this grid
        ' can be picked there.
        If sourceLookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(sourceLookUpEdit)
        ServiceRegistry.SetRecordGridForm61(Nothing)
    End Sub

    ''' <summary>
    ''' Asks about unsaved work before the form goes away. Any exception is swallowed, so a failure
    ''' in the check or the save lets the close go ahead.
    ''' </summary>
    Private Sub RecordGridForm61_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If skipClosePrompt Then Return
            ' Counts edited rows as well as keys in deletedKeys, so a form whose only change is a
            ' deletion still prompts.
            If GridHelper.HasPendingChangesOrDeletions(Me.RecordsView, deletedKeys) Then
                ' Button2 makes No the default choice, which closes the form without saving.
                Dim answer As System.Windows.Forms.DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Υπάρχουν αλλαγές που δεν έχουν αποθηκευτεί. Θέλετε να τις αποθηκεύσετε;"), TranslationModule.Translate("Αποθήκευση"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = System.Windows.Forms.DialogResult.Yes Then
                    Me.RecordsView.CloseEditor()
                    ' UpdateCurrentRow runs ValidateRow. If it fails, nothing is saved and the
                    ' form stays open. The grid is not reloaded, since the form is closing.
                    If Me.RecordsView.UpdateCurrentRow() Then Me.SaveChanges(False) Else e.Cancel = True
                ElseIf answer = System.Windows.Forms.DialogResult.Cancel Then
                    ' Cancel keeps the form open with every edit and deletion still pending.
                    e.Cancel = True
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Binds one lookup editor, filled from the source named by the label text for "helpSubmac"
    ''' with "Id" as value member, and shares it between the Email and Name columns. It must run
    ''' after the data is loaded so the columns exist. An exception is swallowed, leaving the
    ''' columns after the failing step with their default editors.
    ''' </summary>
    Private Sub SetupLookUpColumns()
        Try
            ' The Tag holds the source name so that the next call can read it back as a string.
            lookUpEditor.Tag = "" & DataAccess.FormatLabelText("helpSubmac", String.Empty, False) & ""
            GridHelper.BindRepositoryLookUpFromFile(lookUpEditor, CStr(lookUpEditor.Tag), "Id", "", String.Empty, False, 14)
            Me.RecordsGrid.RepositoryItems.Add(lookUpEditor)
            Me.RecordsView.Columns("Email").ColumnEdit = lookUpEditor
            Me.RecordsView.Columns("Name").ColumnEdit = lookUpEditor
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Columns are found by field name. If one is missing, the lookup yields Nothing and the
    ''' exception stops the remaining settings, and its message is shown as a timed alert.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.RecordsView.Columns("Id").Visible = False
            Me.RecordsView.Columns("Id").Width = 130
            Me.RecordsView.Columns("Email").ToolTip = TranslationModule.Translate("Email")
            Me.RecordsView.Columns("Name").Width = 120
            Me.RecordsView.Columns("Name").ToolTip = TranslationModule.Translate("Ονοματεπωνυμο")
            Me.RecordsView.Columns("IsAdmin").Width = 90
            Me.RecordsView.Columns("IsAdmin").ToolTip = TranslationModule.Translate("Είναι Διαχειριστης")
            Me.RecordsView.Columns("PasswordChangeRequest").Width = 100
            Me.RecordsView.Columns("PasswordChangeRequest").ToolTip = TranslationModule.Translate("Αλλαγή κωδικού")
            Me.RecordsView.Columns("IsWarehouse").Width = 100
            Me.RecordsView.Columns("IsWarehouse").ToolTip = TranslationModule.Translate("Σύνδεση με anywhere")
            Me.RecordsView.Columns("IsExportOrders").Width = 80
            Me.RecordsView.Columns("IsExportOrders").ToolTip = TranslationModule.Translate("Σύνδεση Εξαγωγής Αποστολών με anywhere")
            Me.RecordsView.Columns("IsSms").Width = 100
            Me.RecordsView.Columns("IsSms").ToolTip = TranslationModule.Translate("Είναι αποστολής SMS")
            Me.RecordsView.Columns("IsActive").Width = 80
            Me.RecordsView.Columns("IsActive").ToolTip = TranslationModule.Translate("Είναι Ενεργός")
            Me.RecordsView.Columns("IsBlocked").Width = 80
            Me.RecordsView.Columns("IsBlocked").ToolTip = TranslationModule.Translate("Έχει κλειδωθεί")
            Me.RecordsView.Columns("BlockAttempts").Width = 80
            Me.RecordsView.Columns("BlockAttempts").ToolTip = TranslationModule.Translate("Προσπάθειες για κλείδωμα")
            Me.RecordsView.Columns("UpdatedBy").Width = 80
            Me.RecordsView.Columns("UpdatedBy").ToolTip = TranslationModule.Translate("Ενημέρωση")
            Me.RecordsView.Columns("UpdatedDate").Width = 100
            Me.RecordsView.Columns("UpdatedDate").ToolTip = TranslationModule.Translate("ημ Ενημέρωσης")
            Me.RecordsView.Columns("Password").Width = 180
            ' The date editor is registered with the grid before it is assigned, as the lookup
            ' editor is.
            dateEditor.Mask.UseMaskAsDisplayFormat = True
            Me.RecordsGrid.RepositoryItems.Add(dateEditor)
            Me.RecordsView.Columns("UpdatedDate").ColumnEdit = dateEditor
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The schema and captions must come before LoadData, LoadData before the
    ''' layout pass that fills columnNames, and that pass before the per-column editors and widths
    ''' that expect the columns to exist.
    ''' </summary>
    Private Sub RecordGridForm61_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Close here does not stop Load, and the rest of the method still runs for a form that
            ' is closing.
            If MainMenuHelper.IsFeatureAllowed(208, "FilDiad") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Δεν έχετε δικαίωμα πρόσβασης στην φόρμα με κωδικό: ") & 208 & vbCrLf & "Στείλτε email στην εταιρεία για να αποκτήσετε πρόσβαση στην εφαρμογή\n" & AppHelper.AppInfo, TranslationModule.Translate("Ενημέρωση"), MessageBoxButtons.OK, MessageBoxIcon.Stop) : skipClosePrompt = True : Me.Close()
            End If
            If CStr(FormLauncher.CodeChars(3)) = "admin" Then SplashScreenManager.CloseForm(False) : XtraMessageBox.Show(TranslationModule.Translate("Δεν δικαιούστε να εισέρθετε στην παρούσα φόρμα!"), TranslationModule.Translate("Ενημέρωση"), MessageBoxButtons.OK, MessageBoxIcon.Stop) : Me.Close()
            ' The 1024 by 700 size is used when no saved bounds are restored.
            FormLauncher.RestoreFormBounds(Me, 1024, 700)

            ' FormClosed clears this again with SetRecordGridForm61(Nothing).
            ServiceRegistry.SetRecordGridForm61(Me)
            columnLists = DataAccess2.GetTableSchema(layoutName)
            ' With no field list there is nothing to lay out, so the form closes and Load returns
            ' before any query is built.
            If columnLists.Fields Is Nothing Then XtraMessageBox.Show(TranslationModule.Translate("Δεν δικαιούστε να εισέρθετε στην παρούσα φόρμα!"), TranslationModule.Translate("Ενημέρωση"), MessageBoxButtons.OK, MessageBoxIcon.Stop) : Me.Close() : Return
            ' Gives each field its display caption in columnLists. ApplyColumnLayout later reads
            ' these captions to build the grid columns.
            GridHelper.SetColumnLayoutValue("Id", "Κωδικός", columnLists)
            GridHelper.SetColumnLayoutValue("Email", "Email", columnLists)
            GridHelper.SetColumnLayoutValue("Name", "Ονοματεπωνυμο", columnLists)
            GridHelper.SetColumnLayoutValue("IsAdmin", "Είναι Διαχειριστης", columnLists)
            GridHelper.SetColumnLayoutValue("PasswordChangeRequest", "Αλλαγή κωδικού", columnLists)
            GridHelper.SetColumnLayoutValue("IsWarehouse", "Σύνδεση με anywhere", columnLists)
            GridHelper.SetColumnLayoutValue("IsExportOrders", "Σύνδεση Εξαγωγής Αποστολών με anywhere", columnLists)
            GridHelper.SetColumnLayoutValue("IsSms", "Είναι αποστολής SMS", columnLists)
            GridHelper.SetColumnLayoutValue("IsActive", "Είναι Ενεργός", columnLists)
            GridHelper.SetColumnLayoutValue("IsBlocked", "Έχει κλειδωθεί", columnLists)
            GridHelper.SetColumnLayoutValue("BlockAttempts", "Προσπάθειες για κλείδωμα", columnLists)
            GridHelper.SetColumnLayoutValue("UpdatedBy", "Ενημέρωση", columnLists)
            GridHelper.SetColumnLayoutValue("UpdatedDate", "ημ Ενημέρωσης", columnLists)
            GridHelper.SetColumnLayoutValue("Password", "Κωδικός", columnLists)
            ' The filter is empty, so the query covers every row of the table, ordered by Id.
            dataTableName = "DeliveryPricing" : filterText = String.Empty : orderColumn = "Id"
            selectQuery = DataAccess.JoinNonEmpty(dataTableName, filterText, orderColumn)

            Me.LoadData()

            GridHelper.ApplyColumnLayout(Me.RecordsView, columnLists, columnNames)
            ' Sized after the layout pass: one blank entry per name in columnNames, so for example
            ' 14 names give 14 blanks. SaveModifiedGridRows receives originalValues.
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            spareValues = DataAccess.CreateBlankStrings(columnNames.Count)
            ' The handlers are called directly with Nothing to push the current Checked state of
            ' both bar items into the view. Neither handler reads its arguments.
            Me.FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)
            Me.SetupLookUpColumns()
            Me.ConfigureColumns(Me.RecordsView)
            ' Forces the grid to build its rows now, so that FocusRowByValue can find the
            ' requested key.
            Me.RecordsGrid.ForceInitialize()

            If initialKeyValue <> "-1" Then
                GridHelper.FocusRowByValue(Me.RecordsView, initialKeyValue, keyFieldName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs in Finally, so captions are translated even when Load failed or closed the
            ' form.
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Public, so it can be called from outside as well as from Refresh and a successful save. An
    ''' error while loading is swallowed and the previous data source stays bound, but the wait form
    ''' is always closed.
    ''' </summary>
    Public Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Cleared before the new rows arrive, because deletions that were not saved do not
            ' apply to freshly read data.
            deletedKeys.Clear()

            Me.RecordsGrid.DataSource = DataAccess2.FillDataTable(selectQuery, "")

        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButton.ItemClick
        Me.LoadData()
    End Sub

    ''' <summary>
    ''' Removes the selected rows only from the grid and records their keys. Nothing reaches the
    ''' table until SaveChanges.
    ''' </summary>
    Private Sub DeleteRowsButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteRowsButton.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Θέλετε να διαγράψετε από την λίστα τις επιλεγμένες εγγραφές;"), TranslationModule.Translate("Διαγραφή"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.RecordsView, deletedKeys, keyFieldName)
            End If

        Catch

        End Try
    End Sub

    Private Sub PrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintButton.ItemClick, PreviewButton.ItemClick
        Me.RecordsView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If Me.FindPanelCheckItem.Checked = True Then
            Me.RecordsView.OptionsFind.AllowFindPanel = True
            Me.RecordsView.OptionsFind.AlwaysVisible = True
            Me.RecordsView.ShowFindPanel()

        Else
            Me.RecordsView.OptionsFind.AllowFindPanel = False
            Me.RecordsView.OptionsFind.AlwaysVisible = False
            Me.RecordsView.HideFindPanel()

        End If

    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        Me.RecordsView.OptionsView.ShowAutoFilterRow = Me.AutoFilterCheckItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell, and UpdateCurrentRow then runs ValidateRow. A failed
    ''' validation returns False, and nothing is saved.
    ''' </summary>
    Private Sub SaveButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        Me.RecordsView.CloseEditor()
        If Me.RecordsView.UpdateCurrentRow() Then
            Me.SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' reload is True from the Save command, so a successful save reads the data again and clears
    ''' deletedKeys. When the save reports failure, the grid keeps the user's edits.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            ' Passes the shared state together: originalValues, columnNames and deletedKeys. Only
            ' a True result counts as success.
            If GridHelper.SaveModifiedGridRows(Me, Me.RecordsView, layoutName, dataTableName, keyFieldName, columnLists, columnNames, originalValues, deletedKeys, Nothing, Nothing, False) = True Then
                If reload Then
                    Me.LoadData()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub RecordsView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles RecordsView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog and keeps the invalid row focused,
        ' leaving the messages to ValidateRow's helper.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Id and Email must both be filled before a row can be committed. The helper is given e, so a
    ''' failure can mark the row invalid. Exceptions here are ignored, which lets the row through.
    ''' </summary>
    Private Sub RecordsView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles RecordsView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(view, "Id", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Email", e, True)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key uses the same confirmation and deletion path as the toolbar button; No and
    ''' Cancel both leave the rows alone.
    ''' </summary>
    Private Sub RecordsGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordsGrid.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                If XtraMessageBox.Show(TranslationModule.Translate("Θέλετε να διαγράψετε από την λίστα τις επιλεγμένες εγγραφές;"), TranslationModule.Translate("Διαγραφή"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    GridHelper.CollectAndDeleteSelectedRows(Me.RecordsView, deletedKeys, keyFieldName)
                End If
        End Select
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Me.SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Me.DeleteRowsButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub NewRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewRowMenuItem.Click
        Me.RecordsView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.RecordsView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.RecordsView.ClearSelection()
    End Sub

    Private Sub NewRowButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewRowButton.ItemClick
        Me.RecordsView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Fills defaults into the new row through FocusedRowHandle, which at this point is the handle
    ''' of the row being added. An error on any column is swallowed, and the columns after it keep
    ''' no default.
    ''' </summary>
    Private Sub RecordsView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles RecordsView.InitNewRow
        Try
            Me.RecordsView.SetRowCellValue(Me.RecordsView.FocusedRowHandle, Me.RecordsView.Columns("IsAdmin"), True)
            Me.RecordsView.SetRowCellValue(Me.RecordsView.FocusedRowHandle, Me.RecordsView.Columns("IsActive"), True)
            Me.RecordsView.SetRowCellValue(Me.RecordsView.FocusedRowHandle, Me.RecordsView.Columns("IsExportOrders"), True)
            Me.RecordsView.SetRowCellValue(Me.RecordsView.FocusedRowHandle, Me.RecordsView.Columns("IsBlocked"), True)
            Me.RecordsView.SetRowCellValue(Me.RecordsView.FocusedRowHandle, Me.RecordsView.Columns("UpdatedBy"), True)
            Me.RecordsView.SetRowCellValue(Me.RecordsView.FocusedRowHandle, Me.RecordsView.Columns("PasswordChangeRequest"), String.Empty)
            Me.RecordsView.SetRowCellValue(Me.RecordsView.FocusedRowHandle, Me.RecordsView.Columns("IsWarehouse"), String.Empty)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, by calling the same handlers as the toolbar buttons.
    ''' </summary>
    Private Sub RecordGridForm61_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Me.NewRowButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Me.SaveButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Me.DeleteRowsButton_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub OpenRecordsMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenRecordsMenuItem.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Brings an existing owned window forward if one is found for "helpSubmac", the same
            ' source the lookup editor uses. Otherwise it opens a new RecordsForm8 owned by this
            ' form.
            If FormLauncher.ActivateOwnedForm(Me, "helpSubmac") = False Then

                Dim recordsForm As New RecordsForm8("Id", String.Empty, "-1", True, True, True, Nothing)
                MyBase.AddOwnedForm(recordsForm) : recordsForm.Show()
            End If

        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a text editor for the focused row's PasswordChangeRequest cell. It is given the
    ''' current value, the view, the column name and the row handle. This item and the next check
    ''' the same owned-form key, "Shmia".
    ''' </summary>
    Private Sub EditFirstTextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditFirstTextMenuItem.Click
        Try
            If FormLauncher.ActivateOwnedForm(Me, "Shmia") = False Then
                Dim editor As New ConnectionStringForm(CStr(RecordsView.GetRowCellValue(RecordsView.FocusedRowHandle, "PasswordChangeRequest")), Nothing, RecordsView, "PasswordChangeRequest", RecordsView.FocusedRowHandle)
                MyBase.AddOwnedForm(editor) : editor.Show()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same as the previous handler, but for the IsWarehouse cell of the focused row.
    ''' </summary>
    Private Sub EditSecondTextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditSecondTextMenuItem.Click
        Try
            If FormLauncher.ActivateOwnedForm(Me, "Shmia") = False Then
                Dim editor As New ConnectionStringForm(CStr(RecordsView.GetRowCellValue(RecordsView.FocusedRowHandle, "IsWarehouse")), Nothing, RecordsView, "IsWarehouse", RecordsView.FocusedRowHandle)
                MyBase.AddOwnedForm(editor) : editor.Show()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' An integer Tag on a column sets the maximum length of a text editor. The sign is dropped, so
    ''' a Tag of -40 and a Tag of 40 both allow 40 characters. Columns with no integer Tag, and
    ''' editors that are not text edits, are left unchanged.
    ''' </summary>
    Private Sub RecordsView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordsView.ShownEditor
        Try
            If TypeOf RecordsView.FocusedColumn.Tag Is Integer AndAlso TypeOf RecordsView.ActiveEditor Is TextEdit Then
                CType(RecordsView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(RecordsView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Πρόβλημα κατά την διαδικασία myGrid_ShownEditor " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Both help commands show the same help form with this window as its owner.
    ''' </summary>
    Private Sub HelpBarButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles HelpBarButton.ItemClick
        AppHost.AppHost.GetHelpForm().Show(Me)
    End Sub

    Private Sub HelpMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpMenuItem.Click
        AppHost.AppHost.GetHelpForm().Show(Me)
    End Sub

End Class
