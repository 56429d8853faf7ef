' Shows WooCommerce customers in a DevExpress grid with a checkbox column for picking rows, and
' flags which customers already exist in the local klienci table. Loading fetches customers
' through WooCommerceSync into the form-wide DataSet ds, adds two Boolean columns, binds the view
' and then calls MarkCustomers to fill them. Each bulk check or uncheck routine raises IsBusy
' while it writes cells, then lowers it and recounts once through UpdateSelectedCount.
' GetSelectedCount joins the checked ids and passes them with ds to SelectionForm6, while order
' rows in ds feed GridForm6 windows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Public NotInheritable Class CustomerForm
    Private caption_text As String
    ''' <summary>
    ''' Number of rows whose GridColumn1 cell is True. UpdateSelectedCount rebuilds it from zero and
    ''' shows it in RowCountItem.
    ''' </summary>
    Private selected_rows As Integer
    ''' <summary>
    ''' True only while a bulk routine writes cells. During that time UpdateSelectedCount returns at
    ''' once, so the cell-change handlers skip the count until the routine recounts in its Finally.
    ''' </summary>
    Public IsBusy As Boolean = False
    ''' <summary>
    ''' Comma-separated values that Load matches against the email column after loading. An empty
    ''' value means no preselection.
    ''' </summary>
    Private id_customer As String
    ''' <summary>
    ''' Replaced as a whole on each LoadCustomers. The same instance goes to SelectionForm6, and its
    ''' orders table feeds the GridForm6 windows.
    ''' </summary>
    Private ds As DataSet = New DataSet()
    ''' <summary>
    ''' Set by RefreshWithOverlay. CloseOverlay reads this field.
    ''' </summary>
    Private overlayHandle As IOverlaySplashScreenHandle = Nothing

    ''' <summary>
    ''' Each Boolean sets one bar item's visibility through GridHelper.BoolToIndex. multiselect and
    ''' multiSelectMode set the view's first selection options, but Load later applies the
    ''' MultiSelect bar items' Checked state over them.
    ''' </summary>
    Public Sub New(Optional ByVal width As Integer = 1024, Optional ByVal height As Integer = 728, Optional filter_string As String = "", Optional checked_rows As String = "", Optional filter_bar As Boolean = True, Optional image_bar As Boolean = True, Optional images_cb As Boolean = True, Optional moduls As Boolean = True, Optional type_cb As Boolean = True, Optional status As Boolean = True, Optional add_button As Boolean = True, Optional multiselect As Boolean = True, Optional multiSelectMode As Boolean = True, Optional id_customer As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        Me.id_customer = id_customer

        ' Turns Nothing into an empty string so that the Length test in Load's Finally cannot
        ' throw.
        If Me.id_customer Is Nothing Then Me.id_customer = String.Empty

        Me.caption_text = filter_string

        ' Each flag drives the item on its own line. For example, filter_bar shows FileMenu,
        ' image_bar FindPanelItem, status MultiSelectItem and add_button MultiSelectModeItem.
        Me.FileMenu.Visibility = CType(GridHelper.BoolToIndex(filter_bar), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(image_bar), BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(images_cb), BarItemVisibility)
        Me.AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(moduls), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(type_cb), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(status), BarItemVisibility)
        Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(add_button), BarItemVisibility)
        Me.CustomerView.OptionsSelection.MultiSelect = multiselect
        If multiSelectMode Then
            Me.CustomerView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.CustomerView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    ''' <summary>
    ''' Covers this form with a DevExpress overlay and returns its handle to the caller.
    ''' </summary>
    Private Function ShowOverlay() As IOverlaySplashScreenHandle
        Dim result As IOverlaySplashScreenHandle
        result = SplashScreenManager.ShowOverlayForm(Me)
        Return result
    End Function

    ''' <summary>
    ''' Works on the overlayHandle field rather than on its argument. When the field is Nothing
    ''' there is nothing to close.
    ''' </summary>
    Private Sub CloseOverlay(ByVal screenHandle As IOverlaySplashScreenHandle)
        If overlayHandle IsNot Nothing Then
            SplashScreenManager.CloseOverlayForm(overlayHandle)
        End If
    End Sub

    ''' <summary>
    ''' Saves the window bounds and clears the registry slot that Load filled. Any exception is
    ''' swallowed so the close goes on.
    ''' </summary>
    Private Sub CustomerForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetCustomerForm(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Because this is an Async Sub, callers get control back at the first Await, before the grid
    ''' is filled. Exceptions after that point are handled only by this method's own Catch.
    ''' </summary>
    Private Async Sub LoadCustomers()
        Dim useHttps As Boolean
        Dim api As RestAPI
        Dim wcClient As WCObject
        Dim customers As List(Of Customer)
        Dim customerTable As DataTable
        Dim selectedColumn As DataColumn
        Dim flagColumn As DataColumn
        Try
            ' The load button stays disabled until Finally, so a second load cannot start from it
            ' while this one runs.
            Me.LoadCustomersItem.Enabled = False
            ' Any ConnectionMode other than 2 stops here with a message, before the wait form
            ' opens. Finally still runs and re-enables the button.
            If Not DatabaseHelper.ConnectionMode = 2 Then
                XtraMessageBox.Show("Brak połączenia z bazą danych.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A False result from SetFlagAsync ends the load. Finally then closes the wait form.
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Exit Sub
            useHttps = True
            If CBool(DataAccess.SettingsKey.GetValue("WooCommerceUrl", String.Empty).ToLower().StartsWith("http://")) Then useHttps = False
            api = New RestAPI(CStr(DataAccess.SettingsKey.GetValue("WooCommerceUrl", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("WooCommerceKey", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("WooCommerceSecret", String.Empty)), useHttps)
            wcClient = New WCObject(api)
            customers = New List(Of Customer)
            ' The empty list built on the line before is replaced by the fetched one.
            customers = Await WooCommerceSync.GetCustomersAsync(wcClient, 100)
            ' Replacing ds here means later order views and SelectionForm6 read tables from this
            ' load.
            Me.ds = WooCommerceSync.BuildProductTable(customers)
            If Me.ds.Tables("customers") Is Nothing Then
                XtraMessageBox.Show("Nie udało się pobrać listy klientów.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            customerTable = Me.ds.Tables("customers")
            ' GridColumn1 is the checkbox column. It cannot be null and defaults to False, so
            ' every row starts unchecked.
            selectedColumn = New DataColumn("GridColumn1", Type.GetType("System.Boolean"))
            selectedColumn.AllowDBNull = False
            selectedColumn.DefaultValue = False
            customerTable.Columns.Add(selectedColumn)
            customerTable.Columns("GridColumn1").SetOrdinal(1)
            flagColumn = New DataColumn("wyslane", Type.GetType("System.Boolean"))
            flagColumn.AllowDBNull = True
            flagColumn.DefaultValue = False
            customerTable.Columns.Add(flagColumn)
            ' Both new columns are moved to ordinal 1 in turn. Since wyslane moves last, it ends
            ' at ordinal 1 and pushes GridColumn1 to ordinal 2.
            customerTable.Columns("wyslane").SetOrdinal(1)
            ' Binding to DefaultView means grid edits write straight into the rows of
            ' ds.Tables("customers").
            Me.CustomerGrid.DataSource = customerTable.DefaultView
            ' Every column is locked first and then only GridColumn1 is reopened, so the checkbox
            ' is the only cell users can edit.
            Me.LockColumns()
            Me.CustomerView.Columns("GridColumn1").OptionsColumn.AllowEdit = True
            Me.CustomerView.Columns("GridColumn1").Fixed = FixedStyle.Left
            Me.CustomerView.Columns("GridColumn1").AppearanceCell.BackColor = System.Drawing.Color.LightPink
            Me.CustomerView.Columns("GridColumn1").Width = 65
            Me.CustomerView.Columns("wyslane").Width = 65
            Me.CustomerView.Columns("id").Width = 75
            Me.CustomerView.Columns("first_name").Width = 80
            Me.CustomerView.Columns("last_name").Width = 130
            Me.CustomerView.Columns("shipping_address1").Width = 150
            Me.CustomerView.Columns("shipping_postcode").Width = 70
            Me.CustomerView.Columns("shipping_city").Width = 95
            ' Runs after binding because MarkCustomers reads and writes cells through the view,
            ' not through the DataTable.
            Me.MarkCustomers()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd danych: " + ex.Message.ToString, 10000)
        Finally
            ' Runs on every exit path, including the early Exit Sub lines, so the button is never
            ' left disabled.
            Me.LoadCustomersItem.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Compares each row's id with the woo_id values from klienci. An id that is absent gets
    ''' checked with wyslane False, and a present id gets unchecked with wyslane True. For example,
    ''' if klienci holds woo_id 12 and 15, a row with id 12 ends unchecked and sent, while a row
    ''' with id 20 ends checked and not sent.
    ''' </summary>
    Private Sub MarkCustomers()
        Try
            Dim k As Integer
            Dim existing As New List(Of String)
            existing = DataAccess2.ReadStringList("SELECT woo_id FROM klienci")
            Me.IsBusy = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col1 As GridColumn = Me.CustomerView.Columns("GridColumn1")
            Dim col2 As GridColumn = Me.CustomerView.Columns("wyslane")
            Dim col3 As GridColumn = Me.CustomerView.Columns("id")
            Me.CustomerGrid.BeginUpdate()
            For k = 0 To Me.CustomerView.DataRowCount - 1
                ' A DBNull id turns into an empty string here, so such rows keep their default
                ' False in both columns.
                If Me.CustomerView.GetRowCellValue(k, col3).ToString.Length > 0 Then
                    ' When the list read is Nothing, every row that has an id is treated as new.
                    If existing IsNot Nothing Then
                        ' The match compares strings, so the id text must equal the woo_id text
                        ' exactly.
                        If Not existing.Contains(CStr(Me.CustomerView.GetRowCellValue(k, col3))) Then
                            Me.CustomerView.SetRowCellValue(k, col1, True)
                            Me.CustomerView.SetRowCellValue(k, col2, False)
                        Else
                            Me.CustomerView.SetRowCellValue(k, col1, False)
                            Me.CustomerView.SetRowCellValue(k, col2, True)
                        End If
                    Else
                        Me.CustomerView.SetRowCellValue(k, col1, True)
                        Me.CustomerView.SetRowCellValue(k, col2, False)
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd: " + ex.Message.ToString, 10000)
        Finally
            ' EndUpdate, lowering IsBusy and one full recount all happen here, so the count is
            ' refreshed even when the loop throws.
            Me.CustomerGrid.EndUpdate()
            Me.IsBusy = False
            Me.UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub LockColumns()
        For i As Integer = 0 To Me.CustomerView.Columns.Count - 1
            Me.CustomerView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    Private Sub CustomerForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 900S, 650S)
            ' Registers the form in the CustomerForm slot; FormClosed clears it.
            ServiceRegistry.SetCustomerForm(Me)
            ' LoadCustomers returns at its first Await, so the lines after it may run before the
            ' grid holds the new rows.
            Me.LoadCustomers()
            Me.CustomerView.OptionsBehavior.Editable = True
            Me.CustomerView.OptionsFind.HighlightFindResults = True
            ' Setting Checked and then calling the handler directly applies the option even when
            ' the item was already checked and no CheckedChanged event fires.
            Me.FindPanelItem.Checked = True
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.GroupPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem.Checked = True
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ' Both handlers read the bar items' Checked state, which replaces the selection
            ' settings made in the constructor.
            Me.MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            Me.MultiSelectItem_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Komunikat"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            ' Translation, centering, preselection and closing the wait form all run whether or
            ' not the steps above threw.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
            Me.CenterToScreen()
            ' Checks rows whose email matches a value passed to the constructor.
            If Me.id_customer.Length > 0 Then Me.SelectRowsByIds(Me.id_customer)
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked = True Then
            Me.CustomerView.OptionsFind.AllowFindPanel = True
            Me.CustomerView.OptionsFind.AlwaysVisible = True
            Me.CustomerView.ShowFindPanel()
        Else
            Me.CustomerView.OptionsFind.AllowFindPanel = False
            Me.CustomerView.OptionsFind.AlwaysVisible = False
            Me.CustomerView.HideFindPanel()
        End If

    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.CustomerView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.CustomerView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub ExportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.CustomerView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.CustomerView)
    End Sub

    Private Sub ReportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReportItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.CustomerView, False, False, False)
    End Sub

    Private Sub ClearSelectionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearSelectionItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.CustomerView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If Me.MultiSelectModeItem.Checked Then
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Zaznaczanie wierszy")
            Me.CustomerView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Zaznaczanie komórek")
            Me.CustomerView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.CustomerView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' LoadCustomers is an Async Sub, so it returns at its first Await, and its later exceptions
    ''' are caught inside it, not by this Try. This Finally therefore closes the overlay while
    ''' loading may still be running.
    ''' </summary>
    Public Sub RefreshWithOverlay(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Me.overlayHandle = Me.ShowOverlay()
            Me.LoadCustomers()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd: " + ex.Message.ToString, 10000)
        Finally
            CloseOverlay(overlayHandle)
        End Try

    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        Me.CustomerView.OptionsView.ColumnAutoWidth = Me.ColumnAutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Closes the form, and FormClosed then saves the bounds and clears the registry slot.
    ''' </summary>
    Private Sub ContextCheckAllItem_Click(sender As Object, e As EventArgs) Handles ContextCheckAllItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With rowHandle -1, every checked cell is counted. With any other handle, that row counts as
    ''' isChecked instead of its stored value, because CellValueChanging fires before the new value
    ''' is stored. For example, with rows 0, 1 and 2 checked and row 1 being unchecked, rows 0 and 2
    ''' count from their cells and row 1 counts as False, giving 2.
    ''' </summary>
    Public Sub UpdateSelectedCount(rowHandle As Integer, isChecked As Boolean)
        Try
            If Me.IsBusy Then Return
            Try
                Dim k As Integer
                Dim col1 As GridColumn = Me.CustomerView.Columns.ColumnByFieldName("GridColumn1")
                Me.selected_rows = 0
                For k = 0 To Me.CustomerView.DataRowCount - 1
                    If rowHandle = -1 Then
                        If Me.CustomerView.GetRowCellValue(k, col1) = True Then
                            Me.selected_rows += 1
                        End If
                    ElseIf k = rowHandle Then
                        If isChecked Then
                            Me.selected_rows += 1
                        End If
                    ElseIf Me.CustomerView.GetRowCellValue(k, col1) = True Then
                        Me.selected_rows += 1
                    End If
                Next
            Catch ex As Exception
            Finally
                ' The caption is set in Finally, so after an error it shows the count reached so
                ' far.
                Me.RowCountItem.Caption = Me.selected_rows.ToString
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CustomerView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles CustomerView.CellValueChanging
        ' Passes the pending value, because the cell still holds the old one at this moment.
        If e.Column.FieldName = "GridColumn1" Then Me.UpdateSelectedCount(e.RowHandle, CBool(e.Value))
    End Sub

    Private Sub CustomerView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles CustomerView.CellValueChanged
        ' After the value is stored, a full recount replaces the count that was based on the
        ' pending value.
        If e.Column.FieldName = "GridColumn1" Then Me.UpdateSelectedCount(-1, False)
    End Sub

    ''' <summary>
    ''' Writes value into the checkbox of each data row the view counts in DataRowCount. Rows hidden
    ''' by a filter are therefore left as they are.
    ''' </summary>
    Private Sub SetAllChecked(value As Boolean)
        Try
            Me.IsBusy = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col1 As GridColumn = Me.CustomerView.Columns.ColumnByFieldName("GridColumn1")
            Me.CustomerGrid.BeginUpdate()
            For k As Integer = 0 To Me.CustomerView.DataRowCount - 1
                Me.CustomerView.SetRowCellValue(k, col1, value)
            Next
        Catch ex As Exception
        Finally
            Me.CustomerGrid.EndUpdate()
            Me.IsBusy = False
            Me.UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Splits ids on commas and checks each row whose email text equals one entry exactly,
    ''' unchecking all other rows. Entries are not trimmed, so with "A, B" the second entry is " B"
    ''' and matches only an email that begins with that space.
    ''' </summary>
    Public Sub SelectRowsByIds(ids As String)
        Try
            Dim k As Integer
            Dim idList As New List(Of String)
            Dim col1 As GridColumn
            Dim parts As String() = ids.Split(New Char() {","c})
            idList.AddRange(parts)
            col1 = Me.CustomerView.Columns("GridColumn1")
            Dim col2 As GridColumn = Me.CustomerView.Columns("email")
            Try
                Me.CustomerGrid.BeginUpdate()
                For k = 0 To Me.CustomerView.DataRowCount - 1
                    If idList.Contains(CStr(Me.CustomerView.GetRowCellValue(k, col2))) Then
                        Me.CustomerView.SetRowCellValue(k, col1, True)
                    Else
                        Me.CustomerView.SetRowCellValue(k, col1, False)
                    End If
                Next
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                Me.CustomerGrid.EndUpdate()
                ' Recounts once after the loop, whether or not the loop threw.
                Me.UpdateSelectedCount(-1, False)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the checkbox copy wyslane, so only the customers MarkCustomers found in klienci end up
    ''' checked.
    ''' </summary>
    Private Sub SelectSentRows()
        Try
            Me.IsBusy = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col1 As GridColumn = Me.CustomerView.Columns.ColumnByFieldName("GridColumn1")
            Dim col2 As GridColumn = Me.CustomerView.Columns("wyslane")
            Me.CustomerGrid.BeginUpdate()
            For k As Integer = 0 To Me.CustomerView.DataRowCount - 1
                If CBool(Me.CustomerView.GetRowCellValue(k, col2)) Then
                    Me.CustomerView.SetRowCellValue(k, col1, True)
                Else
                    Me.CustomerView.SetRowCellValue(k, col1, False)
                End If
            Next
        Catch ex As Exception
        Finally
            Me.CustomerGrid.EndUpdate()
            Me.IsBusy = False
            Me.UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ContextSelectAllItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllItem.Click
        Me.SetAllChecked(True)
    End Sub

    Private Sub ContextDeselectItem_Click(sender As Object, e As EventArgs) Handles ContextDeselectItem.Click
        Me.SetAllChecked(False)
    End Sub

    ''' <summary>
    ''' Changes only the rows returned by GetSelectedRows, meaning the highlighted rows, and leaves
    ''' the other checkboxes untouched.
    ''' </summary>
    Private Sub SetSelectedChecked(value As Boolean)
        Try
            Me.IsBusy = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col1 As GridColumn = Me.CustomerView.Columns.ColumnByFieldName("GridColumn1")
            Me.CustomerGrid.BeginUpdate()
            For Each rowHandle As Integer In Me.CustomerView.GetSelectedRows()
                Me.CustomerView.SetRowCellValue(rowHandle, col1, value)
            Next
        Catch ex As Exception
        Finally
            Me.CustomerGrid.EndUpdate()
            Me.IsBusy = False
            Me.UpdateSelectedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ContextApplyItem_Click(sender As Object, e As EventArgs) Handles ContextApplyItem.Click
        Me.SetSelectedChecked(True)
    End Sub

    Private Sub ContextResetItem_Click(sender As Object, e As EventArgs) Handles ContextResetItem.Click
        Me.SetSelectedChecked(False)
    End Sub

    Private Sub CheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        Me.SetAllChecked(True)
    End Sub

    Private Sub UncheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        Me.SetAllChecked(False)
    End Sub

    Private Sub CheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        Me.SetSelectedChecked(True)
    End Sub

    Private Sub UncheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        Me.SetSelectedChecked(False)
    End Sub

    ''' <summary>
    ''' Needs at least one checked row. When FormLauncher.ActivateOwnedForm returns False, a new
    ''' SelectionForm6 owned by this form is opened with the id list and ds. Every exception here is
    ''' swallowed.
    ''' </summary>
    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        Try
            Dim prev_query As String = Me.GetSelectedCount()

            If prev_query.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, "SelectionForm6") Then
                    Dim owf As New SelectionForm6(prev_query, ds)
                    Me.AddOwnedForm(owf)
                    owf.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Nie zaznaczono żadnych wierszy."), TranslationModule.Translate("Komunikat"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns the id values of the checked rows joined by commas. For example, checked ids 7 and 9
    ''' give "7,9". When no row is checked, or when anything throws, the result is an empty string.
    ''' </summary>
    Private Function GetSelectedCount() As String
        Dim concatetate_string As String
        Dim k As Integer
        Dim result As String
        Try
            ' Commits a checkbox edit that is still in progress, so the loop reads the value the
            ' user just clicked.
            Me.CustomerView.PostEditor()
            Me.CustomerView.UpdateCurrentRow()

            concatetate_string = String.Empty

            Dim col1 As GridColumn = Me.CustomerView.Columns.ColumnByFieldName("GridColumn1")
            Dim col2 As GridColumn = Me.CustomerView.Columns.ColumnByFieldName("id")

            For k = 0 To Me.CustomerView.DataRowCount - 1
                If CBool(Me.CustomerView.GetRowCellValue(k, col1)) Then
                    concatetate_string = concatetate_string + Me.CustomerView.GetRowCellValue(k, col2).ToString + ","
                End If
            Next

            ' Removes the comma added after the last id.
            If concatetate_string.Length > 0 Then concatetate_string = concatetate_string.Substring(0, concatetate_string.Length - 1)

            result = concatetate_string
        Catch
            result = String.Empty
        End Try
        Return result

    End Function

    ''' <summary>
    ''' Looks up the klienci id whose woo_id equals the focused row's id, doubling any single quote
    ''' inside the literal. It then opens that record through FormLauncher, passing "email" as a
    ''' column name.
    ''' </summary>
    Private Sub OpenCustomerRecord(sender As Object, e As EventArgs) Handles CustomerView.DoubleClick
        Try
            Dim datarow As DataRow = Me.CustomerView.GetDataRow(Me.CustomerView.FocusedRowHandle)
            Dim recordId As Integer = DataAccess2.ExecuteScalarInt("SELECT id FROM klienci WHERE woo_id = '" & datarow("id").ToString.Replace("'", "''") & "'")
            FormLauncher.OpenLookUpSearchGrid(Me, recordId, Me.CustomerGrid, String.Empty, Nothing, False, Nothing, Me.CustomerView, Nothing, "email", Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        ' The menu item reuses the double-click path, so it acts on the focused row.
        Me.OpenCustomerRecord(Nothing, Nothing)
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' The save button goes through the same checked-row check and SelectionForm6 path as the
        ' menu item.
        Me.ExportMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows every order in ds in a new GridForm6 owned by this form. Errors are swallowed without
    ''' a message.
    ''' </summary>
    Private Sub OpenSummaryItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenSummaryItem.ItemClick
        Try
            Dim ow As New GridForm6(ds.Tables("orders"), "mb", 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            Me.AddOwnedForm(ow)
            ow.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ContextOpenItem_Click(sender As Object, e As EventArgs) Handles ContextOpenItem.Click
        ' The menu item checks exactly the rows that are already in klienci.
        Me.SelectSentRows()
    End Sub

    ''' <summary>
    ''' Shows only the orders whose customer_id equals the focused row's id. The id is put into
    ''' RowFilter without quotes, so it is compared as a number: id 42 gives "[customer_id] = 42".
    ''' </summary>
    Private Sub ContextFilterItem_Click(sender As Object, e As EventArgs) Handles ContextFilterItem.Click
        Try
            Dim my_table As DataTable = ds.Tables("orders")
            Dim Dw As New DataView(my_table)
            Dw.RowFilter = "[customer_id] = " & Me.CustomerView.GetRowCellValue(Me.CustomerView.FocusedRowHandle, "id")
            ' ToTable copies the filtered rows into a separate table, so the new window does not
            ' share the view over ds.
            my_table = Dw.ToTable()

            Dim ow As New GridForm6(my_table, "mb", 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            Me.AddOwnedForm(ow)
            ow.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd danych: " + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Repeats LoadCustomers' connection and fetch steps, but the fetched list never reaches ds or
    ''' the grid. Finally then reruns MarkCustomers against the rows already shown, so their flags
    ''' follow the current klienci contents.
    ''' </summary>
    Private Async Sub SyncCustomers(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Dim useHttps As Boolean
        Dim api As RestAPI
        Dim wcClient As WCObject
        Dim customers As List(Of Customer)
        Try
            ' Exit Sub inside the Try still runs Finally, so MarkCustomers runs on this path and
            ' on every other early exit below.
            If Not DatabaseHelper.ConnectionMode = 2 Then
                XtraMessageBox.Show("Brak połączenia z bazą danych.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Exit Sub
            useHttps = True
            If CBool(DataAccess.SettingsKey.GetValue("WooCommerceUrl", String.Empty).ToLower().StartsWith("http://")) Then useHttps = False
            api = New RestAPI(CStr(DataAccess.SettingsKey.GetValue("WooCommerceUrl", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("WooCommerceKey", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("WooCommerceSecret", String.Empty)), useHttps)
            wcClient = New WCObject(api)
            customers = New List(Of Customer)
            customers = Await WooCommerceSync.GetCustomersAsync(wcClient, 100)
            ' An empty result ends here, and Finally still closes the wait form and remarks the
            ' rows.
            If customers.Count = 0 Then Exit Sub
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd danych: " + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            Me.MarkCustomers()
        End Try
    End Sub

    Private Sub LoadCustomersItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LoadCustomersItem.ItemClick
        ' The load button takes the same overlay and reload path as the refresh button.
        Me.RefreshWithOverlay(Nothing, Nothing)
    End Sub

End Class
