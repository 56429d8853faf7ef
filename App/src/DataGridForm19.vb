' Edits the rows of one database table in a DevExpress grid, where two foreign-key columns are
' picked through search lookups and three numeric columns are kept in step by a percentage
' formula. Load checks a feature permission, reads the table schema, builds the query from
' optional filters and fills the grid, then sets up columns and editors. Deleted keys are
' collected in deletedKeys and edited rows stay in the grid until a save passes both to
' GridHelper. Closing asks whether to save pending changes, and after a successful save the closed
' handler refreshes the lookup editor that opened the form.
Imports AlnoLin.WinPrinting
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars
Imports System.Text.Json
Imports DevExpress.XtraScheduler

Public NotInheritable Class DataGridForm19
    Dim targetLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Table name used for the schema read, for the save, for the view query and for the
    ''' highest-key lookup after closing; keep it unchanged.
    ''' </summary>
    Dim tableName As String = "xRNvPj6MOedSDh9tO8AF"
    ''' <summary>
    ''' Schema returned by DataAccess2.GetTableSchema; Load stops when its Fields is Nothing, and
    ''' the object is also passed to the layout and save helpers.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' ApplyColumnLayout fills this list, and its count sets the size of columnValues and
    ''' originalValues, so it must be filled before those are created.
    ''' </summary>
    Dim columnNames As New List(Of String)
    Dim selectSql As String
    Dim keyFieldName As String
    Dim linkField As String
    Dim extraValue As String
    ''' <summary>
    ''' Key value of the row to focus after loading; the text "True" turns focusing off, and the
    ''' default "-1" is still passed to FocusRowByValue.
    ''' </summary>
    Dim focusValue As String
    Dim viewSql As String
    Dim loadSql As String
    ''' <summary>
    ''' The later assignment wins: when both filter ids are set only the second is used, and a
    ''' non-empty customFilter replaces both.
    ''' </summary>
    Dim whereClause As String
    Dim orderClause As String
    Dim columnValues As New List(Of String)
    Dim originalValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed through the delete routines; the save helper receives them, and
    ''' LoadData clears them because a reload drops any deletions that were not saved.
    ''' </summary>
    Dim deletedKeys As New List(Of String)
    Dim additionalListOne As New List(Of String)
    Dim additionalListTwo As New List(Of String)
    Dim targetRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count taken right after the first load; the closed handler compares against it to tell
    ''' whether rows were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Becomes True only after a successful save, and only then does the closed handler refresh the
    ''' caller's lookup editors.
    ''' </summary>
    Dim dataSaved As Boolean = False
    Dim additionalListThree As New List(Of String)
    Dim firstSearchLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Dim secondSearchLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Set when the permission check fails, so that FormClosing closes without the save prompt.
    ''' </summary>
    Dim closingWithoutPrompt As Boolean = False
    Dim numberEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' A value above zero fixes IdSystemMemberStatusFK: it filters the load, hides the column and
    ''' fills it in on new rows; secondFilterId does the same for IdColendarMonthFK.
    ''' </summary>
    Dim firstFilterId As Integer
    Dim secondFilterId As Integer
    Dim customFilter As String = String.Empty
    ''' <summary>
    ''' Stays True while the data source is being replaced, so CellValueChanged ignores the cell
    ''' events raised by binding.
    ''' </summary>
    Dim isLoading As Boolean
    ''' <summary>
    ''' Set just before the change handler writes a computed cell, so the event raised by that write
    ''' is skipped once rather than starting the recalculation again in the other direction.
    ''' </summary>
    Dim isUpdatingCell As Boolean = False
    ''' <summary>
    ''' Every argument is optional; an empty title keeps the designer caption, and the two Show
    ''' flags only set whether the find-panel and auto-filter bar items are visible.
    ''' </summary>
    Public Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional linkFieldName As String = "", Optional focusRowValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showExtra As Boolean = True, Optional targetEdit As LookUpEdit = Nothing, Optional targetRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing, Optional firstId As Integer = 0, Optional secondId As Integer = 0, Optional filter As String = "")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        keyFieldName = keyField
        firstFilterId = firstId
        secondFilterId = secondId
        customFilter = filter
        If title.Length > 0 Then
            Text = title
        End If
        targetLookUpEdit = targetEdit
        targetRepositoryLookUp = targetRepository
        focusValue = focusRowValue
        linkField = linkFieldName
        If showFindPanel Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If showAutoFilter Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub


    ''' <summary>
    ''' After a save, refreshes the caller's lookup editor. If the editor's value does not validate
    ''' and the grid has more rows than at load, it selects the row with the highest key, taken to
    ''' be the new one. Exceptions are swallowed, and the registry call always runs.
    ''' </summary>
    Private Sub DataGridForm19_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If dataSaved Then
                'setting value for lookupedit on form
                If Not targetLookUpEdit Is Nothing Then
                    GridHelper.RefreshLookUpValue(targetLookUpEdit)
                    ' Example: 5 rows at load and 6 at close, with an editor value that does not
                    ' validate, gives the editor the largest key in the table.
                    If Not GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) And DataView.DataRowCount > initialRowCount Then
                        targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("select top 1 " & keyFieldName & " from " & tableName & " order by " & keyFieldName & " desc")
                    End If
                End If
                If Not targetRepositoryLookUp Is Nothing Then
                    GridHelper.InitLookUpRepository(targetRepositoryLookUp)
                End If
            End If
        Catch ex As Exception
        Finally
            ServiceRegistry.SetDataGridForm19(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before the form closes. YesNoCancel defaults to No (Button2). No closes without saving,
    ''' Cancel keeps the form open, and Yes commits the open cell and saves without reloading.
    ''' </summary>
    Private Sub DataGridForm19_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If closingWithoutPrompt Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then
                Dim wResult As Integer
                wResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda Ingin Menyimpan Semua Data Terakhir ?"),
                                                                     TranslationModule.Translate("Konfirmasi Disimpan"), MessageBoxButtons.YesNoCancel,
                                                                     MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If wResult = Windows.Forms.DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when the current row fails ValidateRow, and
                    ' in that case the form stays open so nothing is lost.
                    If DataView.UpdateCurrentRow Then
                        SaveChanges(False)
                        ' A failed save leaves the changes pending, and the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf wResult = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds both search lookups from SQL held in each repository item's Tag, registers them with
    ''' the grid and attaches them to the two foreign-key columns. The columns must already exist
    ''' from the loaded data, which is why Load calls this after LoadData; any error is swallowed.
    ''' </summary>
    Private Sub SetupLookupEditors()
        Try
            ' The Tag keeps the query text itself, and the bind helper reads it as the lookup's
            ' data source, with Id as the value member and DispName as the display.
            firstSearchLookUp.Tag = "select " & MainMenuHelper.EditionName & " as DispName,* from ( " & DataAccess.FormatLabelText("SystemMemberStatus", "NmMemberStatus", False) & ") _Q order by DispName"
            GridHelper.BindSearchLookUpFromQuery(firstSearchLookUp, firstSearchLookUp.View, firstSearchLookUp.Tag, "Id", "DispName", String.Empty, True)
            DataGrid.RepositoryItems.Add(firstSearchLookUp)
            DataView.Columns.Item("IdSystemMemberStatusFK").ColumnEdit = firstSearchLookUp
            firstSearchLookUp.View.OptionsView.ShowAutoFilterRow = True
            secondSearchLookUp.Tag = "select spsx as " & DataAccess.DefaultBackgroundPath & ", no_art as " & DataAccess.DefaultBackgroundPath & ", jml_stok as " & DataAccess.BuildQualifiedPath("Stock", "Qty") & ", * from ( " & DataAccess.FormatLabelText("ColendarMonth", "Month" & DataAccess.AppDataFolderName, False) & ") _Q order by no_art, spsx"
            GridHelper.BindSearchLookUpFromQuery(secondSearchLookUp, secondSearchLookUp.View, secondSearchLookUp.Tag, "Id", "NmColendarMonth", String.Empty, True)
            DataGrid.RepositoryItems.Add(secondSearchLookUp)
            DataView.Columns.Item("IdColendarMonthFK").ColumnEdit = secondSearchLookUp
            secondSearchLookUp.View.OptionsView.ShowAutoFilterRow = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides Total, NoRef and Amount together, following the bar item's checked state.
    ''' </summary>
    Private Sub ColumnsItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnsItem.CheckedChanged
        Try
            If ColumnsItem.Checked Then
                DataView.Columns("Total").Visible = True
                DataView.Columns("NoRef").Visible = True
                DataView.Columns("Amount").Visible = True
            Else
                DataView.Columns("Total").Visible = False
                DataView.Columns("NoRef").Visible = False
                DataView.Columns("Amount").Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets widths, captions, read-only state and a shared numeric editor for the bound columns.
    ''' The sender is not used, since the form's DataView is set directly. Any missing column stops
    ''' the rest of the setup silently.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal sender As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            DataView.Columns("Id").Visible = False
            DataView.Columns("IdSystemMemberStatusFK").Width = 240
            DataView.Columns("IdColendarMonthFK").Width = 240
            DataView.Columns("IdSalesPartChart1984FK").Width = 90
            DataView.Columns("NoRef").Width = 110
            DataView.Columns("Amount").Width = 110
            DataView.Columns("Total").Width = 80
            DataView.Columns("NoRef").Caption = TranslationModule.Translate("No. Ref")
            DataView.Columns("Amount").Caption = TranslationModule.Translate("Amount")

            ' A column fixed by a filter id is hidden, because InitNewRow fills it in on every new
            ' row.
            If firstFilterId > 0 Then
                DataView.Columns("IdSystemMemberStatusFK").Visible = False
            End If
            If secondFilterId > 0 Then
                DataView.Columns("IdColendarMonthFK").Visible = False
            End If

            DataView.Columns("Total").OptionsColumn.ReadOnly = True
            DataView.Columns("NoRef").OptionsColumn.ReadOnly = True

            ' A single editor instance is shared by the four numeric columns, and each of them is
            ' given the same decimal formatting argument below.
            numberEdit = GridHelper.CreatePrecisionTextEdit(5, 5)
            DataGrid.RepositoryItems.Add(numberEdit)

            DataView.Columns("IdSalesPartChart1984FK").ColumnEdit = numberEdit
            DataView.Columns("NoRef").ColumnEdit = numberEdit
            DataView.Columns("Amount").ColumnEdit = numberEdit
            DataView.Columns("Total").ColumnEdit = numberEdit

            GridHelper.FormatNumericColumnDecimals(DataView, "IdSalesPartChart1984FK", 5)
            GridHelper.FormatNumericColumnDecimals(DataView, "NoRef", 5)
            GridHelper.FormatNumericColumnDecimals(DataView, "Amount", 5)
            GridHelper.FormatNumericColumnDecimals(DataView, "Total", 5)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets up in this order: permission check, bounds, schema, query, data, column layout, value
    ''' buffers, find and filter options, lookups, columns, focus. Later steps depend on the columns
    ''' created by LoadData and the names filled by ApplyColumnLayout. Any error shows as a timed
    ''' alert, and the form is translated in Finally whatever happens.
    ''' </summary>
    Private Sub DataGridForm19_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wr As Boolean
        Try
            ' Feature 42 must be allowed; otherwise the splash is closed, an error is shown and
            ' the form is closed without the save prompt.
            wr = MainMenuHelper.IsFeatureAllowed(42, "DataGridForm19")
            If Not wr Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Wr Err - ") & 42 & " - Please contact the system administrator." & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                closingWithoutPrompt = True
                Me.Close()
            End If
            ServiceRegistry.SetDataGridForm19(Me)
            FormLauncher.RestoreFormBounds(Me, 780, 750)

            ' A Nothing Fields list means the table was not found, and the form closes before any
            ' query runs.
            columnLists = DataAccess2.GetTableSchema(tableName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Table not found"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("IdSystemMemberStatusFK", "NmMemberStatus", columnLists)

            GridHelper.SetColumnLayoutValue("IdColendarMonthFK", "NmColendarMonth", columnLists)

            GridHelper.SetColumnLayoutValue("IdSalesPartChart1984FK", "part_no", columnLists)
            viewSql = "Select * From __ " + tableName

            whereClause = String.Empty
            ' Example: firstId 3 and secondId 7 give IdColendarMonthFK = '7'; a filter of "Amount
            ' > 0" would replace it.
            If firstFilterId > 0 Then whereClause = "IdSystemMemberStatusFK = '" + firstFilterId.ToString + "'"
            If secondFilterId > 0 Then whereClause = "IdColendarMonthFK = '" + secondFilterId.ToString + "'"
            If customFilter.Length > 0 Then whereClause = customFilter


            orderClause = "Id"


            ' Combines the view query, where clause and order clause, leaving out the parts that
            ' are empty.
            loadSql = DataAccess.JoinNonEmpty(viewSql, whereClause, orderClause)

            LoadData()

            ' Taken after the first load so that later additions can be seen on close.
            initialRowCount = DataView.DataRowCount

            GridHelper.ApplyColumnLayout(DataView, columnLists, columnNames)

            ' Both buffers hold one blank string per laid-out column; columnValues is passed to
            ' the save helper.
            columnValues = DataAccess.CreateBlankStrings(columnNames.Count)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers with Nothing applies the bar items' current checked state to
            ' the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetupLookupEditors()
            ConfigureColumns(DataView)

            DataGrid.ForceInitialize()

            ' Any value other than "True" is looked up in the key column and focused.
            If focusValue <> "True" Then
                GridHelper.FocusRowByValue(DataView, focusValue, keyFieldName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the wait form, clears pending deletions and rebinds the grid to a fresh DataTable from
    ''' loadSql. isLoading wraps the bind so cell events from it are ignored. Errors are swallowed,
    ''' and the wait form is always closed.
    ''' </summary>
    Private Sub LoadData()
        Try
            ' splash screen start
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()

            isLoading = True
            DataGrid.DataSource = DataAccess2.FillDataTable(loadSql, "Data")
            isLoading = False

        Catch
        Finally
            ' splash screen finish
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads from the database through the SetupLookupsItem button; edits that were not saved are
    ''' discarded, since LoadData replaces the data source.
    ''' </summary>
    Public Sub RefreshGridData(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SetupLookupsItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Runs from the RefreshItem button, F7 and the refresh menu item. Only a Yes answer deletes;
    ''' the helper removes the selected rows and records their keys in deletedKeys for the next
    ''' save.
    ''' </summary>
    Private Sub DeleteSelected(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Dim wResult As DialogResult
            wResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda Yakin Akan Menghapus Data Ini ?"),
                                                                 TranslationModule.Translate("Konfirmasi Penghapusan Data"), MessageBoxButtons.YesNoCancel,
                                                                 MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If wResult <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyFieldName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the preview and the print buttons open the grid's print preview.
    ''' </summary>
    Private Sub ShowPreview(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Turns the find panel on or off, and keeps it always visible while it is on.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Commits the open editor and saves only when the current row passes validation; F6 and the
    ''' save menu item route here.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' Saves through GridHelper, using the schema, the column buffers and deletedKeys. The Save
    ''' button is disabled while it runs and enabled again in Finally. Passing True reloads
    ''' afterwards, which also clears deletedKeys; the close path passes False because the form is
    ''' going away.
    ''' </summary>
    Private Sub SaveChanges(ByVal CheckNewData As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, viewSql, keyFieldName, columnLists, columnNames, columnValues, deletedKeys, Nothing, Nothing, False) Then
                ' Read by the closed handler to decide whether the caller's lookups need
                ' refreshing.
                dataSaved = True
                If CheckNewData = True Then
                    LoadData()
                End If
            End If

        Catch

        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Keeps Amount and the percentage column IdSalesPartChart1984FK consistent with NoRef. Editing
    ''' NoRef or the percentage recomputes Amount, and editing Amount recomputes the percentage. A
    ''' zero NoRef or an empty cell makes the arithmetic throw, which is shown as a timed alert.
    ''' </summary>
    Private Sub DataView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged
        Try
            If isLoading Then
                Exit Sub
            End If
            ' This is the event from the handler's own write; the flag is cleared and the event
            ' skipped, so the two formulas do not trigger each other.
            If isUpdatingCell Then
                isUpdatingCell = False
                Exit Sub
            End If
            If e.Column.Name = "colNoRef" Or e.Column.Name = "colIdSalesPartChart1984FK" Then
                Dim WA As Decimal = 0
                Dim WB As Decimal = 0
                WA = DataView.GetRowCellValue(e.RowHandle, DataView.Columns("NoRef"))
                WB = DataView.GetRowCellValue(e.RowHandle, DataView.Columns("IdSalesPartChart1984FK"))
                isUpdatingCell = True
                ' Example: NoRef 200 and percentage 10 give 200 - 200*10/100 = 180.
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns("Amount"), WA - (WA * WB / 100))
            ElseIf e.Column.Name = "colAmount" Then
                Dim WA As Decimal = 0
                Dim WB As Decimal = 0
                WA = DataView.GetRowCellValue(e.RowHandle, DataView.Columns("NoRef"))
                WB = DataView.GetRowCellValue(e.RowHandle, DataView.Columns("Amount"))
                ' Example: NoRef 200 and Amount 150 give ((150/200) - 1) * -100 = 25.
                Dim wPercent As Decimal = ((WB / WA) - 1) * -100
                isUpdatingCell = True
                DataView.SetRowCellValue(e.RowHandle, DataView.Columns("IdSalesPartChart1984FK"), wPercent)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own message for a row that fails ValidateRow, so the failure is
    ''' reported only through what the ValidateRow helper calls set.
    ''' </summary>
    Private Sub DataView_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' All three foreign-key and percentage columns must be filled before a row is accepted;
    ''' UpdateCurrentRow in the save and close paths depends on this result.
    ''' </summary>
    Private Sub DataView_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim wView As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(wView, "IdSystemMemberStatusFK", e, True)
            GridHelper.ValidateColumnNotEmpty(wView, "IdColendarMonthFK", e, True)
            GridHelper.ValidateColumnNotEmpty(wView, "IdSalesPartChart1984FK", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Delete asks for confirmation just as the delete button does; No and Cancel both leave the
    ''' rows alone.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim wResult As DialogResult
            wResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah Anda Yakin Akan Menghapus Data Ini ?"), TranslationModule.Translate("Konfirmasi Penghapusan Data"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If wResult <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyFieldName)
        End If
    End Sub

    Private Sub MenuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSave.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Despite its name, this menu item runs the delete routine with its confirmation.
    ''' </summary>
    Private Sub MenuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRefresh.Click
        DeleteSelected(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Despite its name, this menu item starts a new row, which InitNewRow then fills with
    ''' defaults.
    ''' </summary>
    Private Sub MenuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPreview.Click
        DataView.AddNewRow()
    End Sub

    Private Sub MenuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSelectAll.Click
        DataView.SelectAll()
    End Sub

    Private Sub MenuClearSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClearSelection.Click
        DataView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Gives a new row a percentage of 0 and fills in whichever foreign keys are fixed by filter
    ''' ids, since those columns are hidden in that case.
    ''' </summary>
    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("IdSalesPartChart1984FK"), 0.0)
            If firstFilterId > 0 Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("IdSystemMemberStatusFK"), firstFilterId)
            End If

            If secondFilterId > 0 Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("IdColendarMonthFK"), secondFilterId)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' F6 saves and F7 deletes through the same routines as the toolbar.
    ''' </summary>
    Private Sub DataGridForm19_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteSelected(Nothing, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Opens the lookup grid for the focused row's IdColendarMonthFK; a DBNull value does nothing,
    ''' and the value is converted with CInt.
    ''' </summary>
    Private Sub MenuOpenRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenRecord.Click
        Dim wValue As Object
        wValue = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("IdColendarMonthFK"))
        If wValue Is DBNull.Value Then
            Exit Sub
        End If
        FormLauncher.OpenLookUpSearchGrid(Me, CInt(wValue), DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, "Id", Nothing)
    End Sub

    ''' <summary>
    ''' Opens the repository lookup grid for the focused row's IdSystemMemberStatusFK, skipping rows
    ''' where it is DBNull.
    ''' </summary>
    Private Sub MenuOpenRelatedRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenRelatedRecord.Click
        Dim wValue As Object
        wValue = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("IdSystemMemberStatusFK"))
        If wValue Is DBNull.Value Then
            Exit Sub
        End If
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(wValue),
                    DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' When a search lookup opens on either foreign-key column, builds its popup columns, hides the
    ''' first one and sizes the popup to fit the content.
    ''' </summary>
    Private Sub DataView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try
            Dim wGridView As DevExpress.XtraGrid.Views.Grid.GridView = sender
            If wGridView.FocusedColumn.FieldName = "IdColendarMonthFK" Or wGridView.FocusedColumn.FieldName = "IdSystemMemberStatusFK" Then
                If TypeOf wGridView.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim wEdit As DevExpress.XtraEditors.SearchLookUpEdit = wGridView.ActiveEditor
                    wEdit.Properties.PopulateViewColumns()
                    wEdit.Properties.View.Columns(0).Visible = False
                    wEdit.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    wEdit.Properties.View.BestFitColumns()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Activates an existing ReportForm3 owned by this form, or creates one with both filter ids,
    ''' so at most one stays open under it.
    ''' </summary>
    Private Sub OpenCustomerItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenCustomerItem.ItemClick
        Try
            ' splash screen start
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, "ReportForm3") = False Then
                Dim wForm As ReportForm3
                wForm = New ReportForm3(firstFilterId, secondFilterId)
                MyBase.AddOwnedForm(wForm)
                wForm.Show()
            End If

        Catch
        Finally
            ' splash screen finish
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Loads translated descriptions for language "1" (True) or "2" (False) and copies Total and
    ''' Description into each grid row whose IdSystemMemberStatusFK matches, then relabels NoRef and
    ''' Amount. Writing NoRef fires the change handler, which recomputes Amount. Missing matches
    ''' produce one alert per row and a summary alert.
    ''' </summary>
    Private Sub ShowTranslatedCaptions(ByVal MakeNew As Boolean)
        Try
            ' splash screen start
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim wDataTable As DataTable
            Dim wDataRow As DataRow
            Dim wLanguageId As String
            If MakeNew Then
                wLanguageId = "1"
            Else
                wLanguageId = "2"
            End If
            Dim wSql As String = "select * from VwSystemTranslatedDescription where IdSystemLanguageFK = " & DataAccess.BuildQualifiedPath(wLanguageId, "SystemLanguage") & " order by Id"
            wDataTable = DataAccess2.FillDataTable(wSql, "Translation")
            ' Rows.Find needs a primary key; without it the lookup by Id below would throw.
            wDataTable.PrimaryKey = New DataColumn() {wDataTable.Columns("Id")}
            Dim wCol As GridColumn = DataView.Columns("NoRef")
            Dim wNotFound As Boolean = False
            ' Updates are batched so the grid redraws once; EndUpdate is in Finally so it still
            ' runs after an error.
            DataGrid.BeginUpdate()
            For wLoop As Integer = 0 To DataView.DataRowCount - 1
                ' The loop counter is used as the row handle, so rows are visited in the view's
                ' current order.
                wDataRow = wDataTable.Rows.Find(DataView.GetRowCellValue(wLoop, "IdSystemMemberStatusFK"))
                If wDataRow Is Nothing Then
                    wNotFound = True
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Could not find data> ") & DataView.GetRowCellValue(wLoop, "IdSystemMemberStatusFK"), 10000)
                Else
                    DataView.SetRowCellValue(wLoop, DataView.Columns("Total"), wDataRow.Item("Total"))
                    DataView.SetRowCellValue(wLoop, wCol, wDataRow.Item("Description"))
                End If
            Next
            If MakeNew Then
                DataView.Columns("NoRef").Caption = TranslationModule.Translate("Id Lang")
                DataView.Columns("Amount").Caption = TranslationModule.Translate("Description")
            Else
                DataView.Columns("NoRef").Caption = TranslationModule.Translate("Description")
                DataView.Columns("Amount").Caption = TranslationModule.Translate("Translation")
            End If
            If wNotFound Then GridHelper.ShowErrorAlert(TranslationModule.Translate("See columns total description not found"), 5000)
        Catch
        Finally
            DataGrid.EndUpdate()
            ' splash screen finish
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The long and short caption menu items both call the same routine, with True and False
    ''' respectively.
    ''' </summary>
    Private Sub MenuLongCaptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLongCaptions.Click
        ShowTranslatedCaptions(True)
    End Sub

    Private Sub MenuShortCaptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuShortCaptions.Click
        ShowTranslatedCaptions(False)
    End Sub


End Class
