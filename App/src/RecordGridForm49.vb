' Runs an editable grid of order lines with item, name, quantity, customer, receiver code and
' dispatch code, and can be opened from a lookup editor that is refreshed afterwards. Load checks
' a feature permission and a table schema, builds the query, fills the grid through LoadData, lays
' out the columns and binds lookup editors to the customer and address columns. Edits and
' deletions stay in the grid and in deletedIds until SaveChanges hands them to
' GridHelper.SaveModifiedGridRows. A successful save sets dataSaved. FormClosing reads deletedIds
' and prompts about unsaved work, and FormClosed uses dataSaved and initialRowCount to update the
' calling lookup.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public Class RecordGridForm49
    ''' <summary>
    ''' Lookup editor on the calling form, or Nothing. FormClosed refreshes it and may set its
    ''' value, but only after a successful save.
    ''' </summary>
    Dim parentLookUp As DevExpress.XtraEditors.LookUpEdit
    Private formKey As String = ""
    Private columnLists As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private columnNames As New List(Of String)
    Private displayField As String
    Private keyField As String
    Private filterText As String
    Private connectionName As String
    Private focusValue As String
    Private tableFilter As String
    Private sqlQuery As String
    Private filterQuery As String
    Private sortField As String
    ''' <summary>
    ''' Sized to one blank string per entry in columnNames during Load, then passed to
    ''' SaveModifiedGridRows with every save.
    ''' </summary>
    Private originalValues As New List(Of String)
    Private currentValues As New List(Of String)
    ''' <summary>
    ''' Key values of rows removed through CollectAndDeleteSelectedRows. LoadData clears it, so a
    ''' reload drops deletions that were not saved.
    ''' </summary>
    Private deletedIds As New List(Of String)
    Private spareList1 As New List(Of String)
    Private spareList2 As New List(Of String)
    ''' <summary>
    ''' Repository lookup on the calling form, re-initialised in FormClosed after a successful save.
    ''' </summary>
    Private parentRepository As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Data row count right after the first load. FormClosed compares against it to tell whether
    ''' rows were added: 10 at load and 11 at close means at least one new row.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True, and never reset. It gates all the work in
    ''' FormClosed.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private spareList3 As New List(Of String)
    Private customerLookUp As New RepositoryItemSearchLookUpEdit
    Private receiverLookUp As New RepositoryItemLookUpEdit
    Private dispatchLookUp As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the feature check in Load fails, so FormClosing skips the unsaved-changes prompt
    ''' for a form that never loaded its data.
    ''' </summary>
    Private closingBlocked As Boolean = False

    Public Sub New(Optional keyFieldName As String = "Id", _
                   Optional formTitle As String = "", _
                   Optional filter As String = "", _
                   Optional focusRowValue As String = "-1", _
                   Optional showFindPanel As Boolean = True, _
                   Optional showAutoFilter As Boolean = True, _
                   Optional showExtra As Boolean = True, _
                   Optional lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, _
                   Optional repositoryLookUp As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        ' Field whose value FocusRowByValue matches and that CollectAndDeleteSelectedRows and
        ' SaveModifiedGridRows receive as the row key; it defaults to "Id".
        keyField = keyFieldName
        If formTitle.Length > 0 Then Me.Text = formTitle
        parentLookUp = lookUpEdit
        parentRepository = repositoryLookUp
        ' The default "-1" is not empty, so Load tries to focus a row unless the caller passes an
        ' empty string.
        focusValue = focusRowValue
        filterText = filter
        ' The constructor only sets visibility. The checked state decides whether the find panel
        ' and filter row are shown, and Load applies it by calling the two CheckedChanged
        ' handlers.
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

    Private Sub RecordGridForm49_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close, whether or not anything was saved.
        FormLauncher.SaveFormBounds(Me)
        If dataSaved = True Then
            If parentLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(parentLookUp)
                ' VB's And is not short-circuiting, so both conditions are evaluated. The parent
                ' value changes only when it no longer validates and the grid has more data rows
                ' than at load.
                If Not GridHelper.ValidateLookUpEdit(parentLookUp, String.Empty, False, False) And MainView.DataRowCount > initialRowCount Then
                    parentLookUp.EditValue = DataAccess2.ExecuteScalarInt("" & keyField & "=" & formKey)
                End If
            End If
            ' Runs independently of parentLookUp, so a caller may pass either one, both or
            ' neither.
            If parentRepository IsNot Nothing Then
                GridHelper.InitLookUpRepository(parentRepository)
            End If
        End If
    End Sub

    Private Sub RecordGridForm49_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Exit Sub leaves e.Cancel False, so the close goes ahead without any prompt.
            If closingBlocked = True Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(MainView, deletedIds) Then
                ' Button2 is No, so pressing Enter discards the changes and closes.
                Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Save Changes"), _
                                                                                   TranslationModule.Translate("Pending Changes Found..."), _
                                                                                   Windows.Forms.MessageBoxButtons.YesNoCancel, _
                                                                                   Windows.Forms.MessageBoxIcon.Question, _
                                                                                   Windows.Forms.MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor pushes the value from an open cell editor into the row, and
                    ' UpdateCurrentRow commits it. If row validation fails, nothing is saved and
                    ' the form stays open.
                    MainView.CloseEditor()
                    If MainView.UpdateCurrentRow Then
                        SaveChanges(False)
                        ' After saving, the pending check runs again. If anything is still
                        ' unsaved, for example because SaveModifiedGridRows returned False, the
                        ' form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(MainView, deletedIds) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Acts on MainView directly. If any named column is missing, the exception skips the widths
    ''' after it, and its message is shown as a timed alert.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal view As GridView)
        Try
            MainView.Columns("Id").Visible = False
            MainView.Columns("Item").Width = 50
            MainView.Columns("Name").Width = 200
            MainView.Columns("OrderQuantity").Width = 75
            MainView.Columns("OrderCustomer").Width = 160
            MainView.Columns("ReceiverCode").Width = 100
            MainView.Columns("DispatchCode").Width = 100
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Must run after the grid has its columns, because each Columns(...) lookup returns Nothing
    ''' for an absent field. An exception stops the remaining bindings and is shown as an alert.
    ''' </summary>
    Private Sub BindColumnLookUps()
        Try
            ' The SELECT is kept in the editor's Tag and passed to the binder as text.
            ' CustomerAccount.Id comes first in the list, which MainView_ShownEditor relies on
            ' when it hides column 0.
            customerLookUp.Tag = _
                "SELECT " & _
                "CustomerAccount.Id, " & _
                "CustomerAccount.Name, " & _
                "CustomerAccount.ShortName, " & _
                "CustomerAccount.TradingName, " & _
                "CustomerAccount.Phone, " & _
                "CustomerAccount.Mobile, " & _
                "CustomerAccount.Email, " & _
                "CustomerAccount.Fax, " & _
                "CustomerAccount.ContactPerson, " & _
                "CustomerAccount.DefaultSalesman, " & _
                "STORE.Id As StoreId, " & _
                "STORE.StoreName, " & _
                "ReadUser.UserName, " & _
                "ReadUser.LongName, " & _
                "ReadProductPriceCategory.CFCode, " & _
                "ReadProductPriceCategory.CFCategory, " & _
                "ReadProductPriceCategory.CICode, " & _
                "ReadProductPriceCategory.CICategory, " & _
                "ReadProductPriceCategory.CWCode, " & _
                "ReadProductPriceCategory.CWCategory " & _
                "FROM CustomerAccount " & _
                "LEFT JOIN ReadUser ON (CustomerAccount.DefaultSalesman = ReadUser.UserName) " & _
                "LEFT JOIN ReadProductPriceCategory ON (CustomerAccount.CategoryId = ReadProductPriceCategory.Id) " & _
                "LEFT JOIN( " & _
                "            SELECT Id, StoreName " & _
                "            FROM Store " & _
                "            WHERE CHARINDEX( " & DataAccess.ExportFolderName & "" & _
                DataAccess.FormatLabelText("", ";", False) & _
                ", Store.Staff) > 0 " & _
                "                AND Store.GroupCategory = 'SOLBETOR_STORE' " & _
                ") AS STORE " & _
                "ON (STORE.Id = CustomerAccount.StoreId) " & _
                "WHERE CustomerAccount.GroupCategory = 'CUSTOMER' "
            ' Binds with Id as the stored value and Name as the displayed text, so the
            ' OrderCustomer cell holds the customer Id.
            GridHelper.BindSearchLookUpFromQuery(customerLookUp, _
                                                 customerLookUp.View, _
                                                 CStr(customerLookUp.Tag), _
                                                 "Id", _
                                                 "Name", _
                                                 String.Empty, _
                                                 True)
            ' Adding the item to the grid's RepositoryItems before assigning it as ColumnEdit
            ' keeps it owned by the grid control.
            DataGrid.RepositoryItems.Add(customerLookUp)
            MainView.Columns("OrderCustomer").ColumnEdit = customerLookUp
            customerLookUp.View.OptionsView.ShowAutoFilterRow = True
            customerLookUp.View.OptionsFind.AlwaysVisible = True

            ' The receiver and dispatch editors use identical queries. Each stores the address Id
            ' and shows its Code.
            receiverLookUp.Tag = "SELECT " & _
                    "CustomerAddress.Id, " & _
                    "CustomerAddress.AddressCode AS Code, " & _
                    "CustomerAddress.FullAddress AS Address " & _
                    "FROM CustomerAddress " & _
                    "WHERE CustomerAddress.CustomerId = " & DataAccess.FormatLabelText("CustomerId", String.Empty, False) & " AND CustomerAddress.DeleteStatus = 'FALSE'"
            GridHelper.BindRepositoryLookUpFromFile(receiverLookUp, _
                    CStr(receiverLookUp.Tag), _
                    "Id", _
                    "Code", _
                    String.Empty, _
                    False, _
                    CByte(14))
            DataGrid.RepositoryItems.Add(receiverLookUp)
            MainView.Columns("ReceiverCode").ColumnEdit = receiverLookUp

            dispatchLookUp.Tag = "SELECT " & _
                                    "CustomerAddress.Id, " & _
                                    "CustomerAddress.AddressCode AS Code, " & _
                                    "CustomerAddress.FullAddress AS Address " & _
                                    "FROM CustomerAddress " & _
                                    "WHERE CustomerAddress.CustomerId = " & DataAccess.FormatLabelText("CustomerId", String.Empty, False) & " AND CustomerAddress.DeleteStatus = 'FALSE'"
            GridHelper.BindRepositoryLookUpFromFile(dispatchLookUp, _
                    CStr(dispatchLookUp.Tag), _
                    "Id", _
                    "Code", _
                    String.Empty, _
                    False, _
                    CByte(14))
            DataGrid.RepositoryItems.Add(dispatchLookUp)
            MainView.Columns("DispatchCode").ColumnEdit = dispatchLookUp
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RecordGridForm49_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failed check closes the splash first so the error box is not hidden behind it.
            ' closingBlocked is set before Close so that FormClosing does not prompt.
            If Not MainMenuHelper.IsFeatureAllowed(66, "") Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("") & CStr(66) & "" & AppHelper.AppInfo, _
                                                           TranslationModule.Translate(""), _
                                                           Windows.Forms.MessageBoxButtons.OK, _
                                                           Windows.Forms.MessageBoxIcon.Error)
                closingBlocked = True
                Me.Close()
            End If
            ' 790 by 700 are the size values passed to RestoreFormBounds together with the form.
            FormLauncher.RestoreFormBounds(Me, 790, 700)

            columnLists = DataAccess2.GetTableSchema(formKey)
            ' A schema with no Fields stops loading. The form closes before any data or lookups
            ' are bound.
            If columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Department must be define"), _
                                                           TranslationModule.Translate(""), _
                                                           Windows.Forms.MessageBoxButtons.OK, _
                                                           Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue("Item", "Name", columnLists)
            GridHelper.SetColumnLayoutValue("Name", "", columnLists)
            GridHelper.SetColumnLayoutValue("OrderQuantity", "", columnLists)
            GridHelper.SetColumnLayoutValue("OrderCustomer", "", columnLists)
            GridHelper.SetColumnLayoutValue("ReceiverCode", "", columnLists)
            GridHelper.SetColumnLayoutValue("DispatchCode", "", columnLists)
            tableFilter = "" & formKey
            filterQuery = ""
            sortField = "Id"
            ' The table filter, extra filter and sort field are joined into sqlQuery, and LoadData
            ' reads that field. Later reloads through Refresh reuse the same query.
            sqlQuery = DataAccess.JoinNonEmpty(tableFilter, filterQuery, sortField)
            LoadData()
            ' Captured immediately after the first load and before any user edits, so it is the
            ' baseline for added rows.
            initialRowCount = MainView.DataRowCount
            ' columnNames is passed in here and its Count sizes the two value lists on the next
            ' lines, so this call must come first.
            GridHelper.ApplyColumnLayout(MainView, columnLists, columnNames)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            currentValues = DataAccess.CreateBlankStrings(columnNames.Count)

            MainView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called with Nothing arguments only to apply the bar items' current
            ' checked state; neither reads its arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            BindColumnLookUps()
            SetColumnWidths(MainView)
            ' ForceInitialize makes the grid build its rows before FocusRowByValue searches them.
            DataGrid.ForceInitialize()
            If focusValue <> "" Then GridHelper.FocusRowByValue(MainView, focusValue, keyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form's text is translated even when loading failed or the form is
            ' closing.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The wait form is closed in Finally, so a failed query does not leave it on screen.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, _
                                                                     GetType(WaitForm), _
                                                                     True, True, False)
            deletedIds.Clear()
            ' Replaces the whole data source. Unsaved grid edits are discarded together with
            ' deletedIds.
            DataGrid.DataSource = DataAccess2.FillDataTable(sqlQuery, "")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' Only the numeric row handle is kept, not the record. After reloading, handle 5 is
            ' refocused even if a different record now sits there.
            Dim focusedRow As Integer = MainView.FocusedRowHandle
            LoadData()
            MainView.FocusedRowHandle = focusedRow
            MainView.MakeRowVisible(MainView.FocusedRowHandle)
        Catch
        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Delete data"), _
                                                          TranslationModule.Translate("Grid Processing"), _
                                                          Windows.Forms.MessageBoxButtons.YesNoCancel, _
                                                          Windows.Forms.MessageBoxIcon.Question, _
                                                          Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Only a Yes answer gets this far. The same deletedIds list is later read by the
            ' pending-changes check and by SaveModifiedGridRows.
            GridHelper.CollectAndDeleteSelectedRows(MainView, deletedIds, keyField)
        Catch
        End Try
    End Sub

    Private Sub PreviewItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviewItem.ItemClick, PrintPreviewItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Both flags change together so the panel cannot be closed while AlwaysVisible is on, and the
    ''' panel is shown or hidden immediately.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        MainView.CloseEditor()
        ' True asks SaveChanges to reload the grid afterwards. The closing path passes False
        ' because the form is about to close.
        If MainView.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    Private Sub SaveChanges(ByVal refreshAfterSave As Boolean)
        Try
            ' Disabled while saving so the button cannot start a second save. The Finally block
            ' re-enables it even when the save throws, and exceptions are shown as a timed alert.
            SaveItem.Enabled = False
            ' dataSaved and the reload depend only on this call returning True. A False result
            ' leaves the grid as it was.
            If GridHelper.SaveModifiedGridRows(Me, MainView, formKey, tableFilter, keyField, columnLists, columnNames, originalValues, deletedIds, Nothing, Nothing, False) Then
                dataSaved = True
                If refreshAfterSave Then
                    ' The reload keeps the focused row handle and clears deletedIds through
                    ' LoadData.
                    RefreshItem_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("" & ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub MainView_CellValueChanged( _
                                   ByVal sender As Object, _
                                   ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs _
                                           ) Handles MainView.CellValueChanged
    End Sub

    Private Sub MainView_InvalidRowException( _
                                    ByVal sender As Object, _
                                    ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs _
                                            ) Handles MainView.InvalidRowException
        ' NoAction suppresses the grid's own error message for a row that fails ValidateRow; the
        ' row stays uncommitted and UpdateCurrentRow returns False.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub MainView_ValidateRow( _
                                    ByVal sender As Object, _
                                    ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs _
                                            ) Handles MainView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Item and Name must both be filled before a row can be committed. Any exception
            ' thrown here is swallowed, leaving e.Valid however these calls left it.
            GridHelper.ValidateColumnNotEmpty(view, "Item", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Name", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' Shows the same confirmation as DeleteItem_ItemClick, but it has no Try block, so an
        ' exception here is not caught in this handler.
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Delete data"), _
                                                                     TranslationModule.Translate("Grid Processing"), _
                                                                     Windows.Forms.MessageBoxButtons.YesNoCancel, _
                                                                     Windows.Forms.MessageBoxIcon.Question, _
                                                                     Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainView, deletedIds, keyField)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, by reusing the toolbar handlers with Nothing
    ''' arguments.
    ''' </summary>
    Private Sub RecordGridForm49_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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

    Private Sub MainView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainView.DoubleClick
        ' A DBNull Id is skipped, as on a new row whose Id is still empty; otherwise CInt converts
        ' the Id that is passed on.
        If MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Id")) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, _
               CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, _
                                             MainView.Columns("Id"))), _
               DataGrid, _
               String.Empty, _
               Nothing, _
               False, _
               Nothing, _
               MainView, _
               Nothing, _
               Nothing)
    End Sub

    Private Sub OpenRecordMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenRecordMenuItem.Click
        MainView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub MainView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainView.ShownEditor
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            ' VB's Or evaluates both comparisons. Only a SearchLookUpEdit, which BindColumnLookUps
            ' assigns to OrderCustomer, is adjusted.
            If view.FocusedColumn.FieldName = "Id" Or view.FocusedColumn.FieldName = "OrderCustomer" Then
                If TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim searchEditor As DevExpress.XtraEditors.SearchLookUpEdit = DirectCast(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                    ' Columns are generated from the bound query, so column 0 is
                    ' CustomerAccount.Id and is hidden, and best fit resizes the popup to the
                    ' remaining columns.
                    searchEditor.Properties.PopulateViewColumns()
                    searchEditor.Properties.View.Columns(0).Visible = False
                    searchEditor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    searchEditor.Properties.View.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenLinkedMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenLinkedMenuItem.Click
        ' Works like MainView_DoubleClick but passes the customer Id from OrderCustomer instead of
        ' the row's own Id.
        If MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("OrderCustomer")) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, _
               CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, _
                                             MainView.Columns("OrderCustomer"))), _
               DataGrid, _
               String.Empty, _
               Nothing, _
               False, _
               Nothing, _
               MainView, _
               Nothing, _
               Nothing)
    End Sub
End Class
