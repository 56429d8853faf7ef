''' <summary>
''' A form that shows the rows of one database table in an editable grid, lets the user add, edit
''' and delete them, and writes the changes back. Load checks a feature permission, reads the table
''' schema, fills the grid through LoadData and lays out its columns. Edits happen in the grid.
''' Deleted row keys are queued in deletedKeys, and SaveChanges hands everything to GridHelper. The
''' FormClosing handler offers to save pending work. After a successful save, FormClosed updates the
''' lookup editor or repository item that the caller passed in, so the caller sees new rows.
''' </summary>
Public NotInheritable Class LookupGridForm4

#Region " Dec "

#Region " Program Vars "

    ''' <summary>
    ''' Name of the key column. It is used to focus a row on load, to collect keys on delete, to
    ''' save, and in the scalar query run on close.
    ''' </summary>
    Private keyField As String
    Private sourceName As String
    Private focusValue As String

#End Region

#Region " Control Vars "

    ''' <summary>
    ''' Editors owned by the caller. Either may be Nothing; each non-Nothing one is refreshed on
    ''' close only when dataSaved is True.
    ''' </summary>
    Private lookUpTarget As DevExpress.XtraEditors.LookUpEdit
    Private repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

#End Region

#Region " Sql Vars "

    ''' <summary>
    ''' The table name is resolved when the form is created. The same value feeds the schema read,
    ''' the select statement, the save and the close-time query.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144341627)
    ''' <summary>
    ''' Stays Nothing until Load fills it. A result whose Fields is Nothing makes Load close the
    ''' form.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    Private fieldNames As New List(Of String)

    Private selectSql As String
    Private querySql As String
    Private secondQueryPart As String
    Private thirdQueryPart As String

#Region " lists "

    ''' <summary>
    ''' Created in Load with one entry per field name and passed to SaveModifiedGridRows.
    ''' </summary>
    Private blankValues As New List(Of String)
    Private spareValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows the user deleted, held until the next save. LoadData clears the list whenever
    ''' the grid is refilled.
    ''' </summary>
    Private deletedKeys As New List(Of String)

#End Region

#End Region

#End Region

    ''' <summary>
    ''' Grid row count right after the first load. FormClosed compares it with the current count to
    ''' tell whether rows were added, e.g. 10 at load and 12 at close.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only by a successful SaveChanges. It gates all updates of the caller's editors in
    ''' FormClosed.
    ''' </summary>
    Dim dataSaved As Boolean = False
    ''' <summary>
    ''' Set when the permission check fails in Load. FormClosing then skips its unsaved-changes
    ''' prompt for the form that never loaded data.
    ''' </summary>
    Dim accessDenied As Boolean = False

    Public Sub New(Optional keyFieldName As String = "Id", Optional formCaption As String = "", Optional source As String = "", Optional focusRowValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilterRow As Boolean = True, Optional reserved As Boolean = True, Optional targetLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional targetRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()

        keyField = keyFieldName

        ' An empty caption keeps the designer text.
        If formCaption.Length > 0 Then Me.Text = formCaption

        lookUpTarget = targetLookUp
        repositoryLookUp = targetRepository

        ' The default "-1" means no row is focused after load.
        focusValue = focusRowValue
        sourceName = source
        ' These lines set only whether the toolbar toggles are shown. Their checked state is
        ' applied to the view later in Load.
        If showFindPanel Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showAutoFilterRow Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    Private Sub LookupGridForm4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved on every close, including the access-denied path, and are read back by
        ' RestoreFormBounds in Load.
        FormLauncher.SaveFormBounds(Me)

        If dataSaved Then

            If lookUpTarget IsNot Nothing Then
                GridHelper.RefreshLookUpValue(lookUpTarget)
                ' When the lookup's current value does not validate and the grid holds more rows
                ' than at load, the editor gets the result of a scalar query built from keyField
                ' and tableName. With 10 rows at load and 11 at close, this branch runs. With no
                ' added rows it is skipped.
                If Not GridHelper.ValidateLookUpEdit(lookUpTarget, String.Empty, False, False) And DataView.DataRowCount > initialRowCount Then lookUpTarget.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyField & CallerVerifier.GetString2(-1144201438) & tableName)
            End If
            ' The repository item is re-initialised after a save, so grids that use it pick up the
            ' changed rows.
            If repositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(repositoryLookUp)
        End If

    End Sub

    Private Sub LookupGridForm4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            ' The form is closed from Load before any data exists, so the save prompt is skipped.
            If accessDenied Then Return

            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then
                ' Button2 makes No the default, so pressing Enter closes the form without saving.
                Select Case DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Do you want to save your changes?"), TranslationModule.Translate("Save Changes"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case Windows.Forms.DialogResult.Yes
                        DataView.CloseEditor()
                        ' CloseEditor commits the open cell first. If UpdateCurrentRow rejects the
                        ' row (see DataView_ValidateRow), the close is cancelled instead of
                        ' saving. The save here does not reload, because the form is closing.
                        If DataView.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                        ' If changes or deletions are still pending after the save attempt, the
                        ' form stays open so nothing is lost.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, deletedKeys) Then e.Cancel = True
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If

        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths(view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            ' Id is hidden, but its width is still set so it is ready if the column is shown
            ' again.
            DataView.Columns("Id").Visible = False

            DataView.Columns("Id").Width = 70
            DataView.Columns("f_Manufacturers0").Width = 280
            DataView.Columns("Delivery_in_days").Width = 50
            DataView.Columns("Active").Width = 50
            DataView.Columns("Price").Width = 60
            DataView.Columns("EAN13").Width = 260
            DataView.Columns("UnitPriceWithoutVat").Width = 70
            DataView.Columns("WholesalePrice").Width = 70
            DataView.Columns("Weight").Width = 70

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub LookupGridForm4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try


            Try

                ' If the feature check fails, the splash form is closed before the error box so
                ' the box is not hidden behind it.
                If MainMenuHelper.IsFeatureAllowed(155, "Access to an application") = False Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("It Is Not Allowed To Enter The Application Denial Number ") & 155 & " It Has Been Recorded In The Blacklist IP " & AppHelper.AppInfo, TranslationModule.Translate("Warning Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    accessDenied = True
                    Me.Close()
                    Return
                End If

                FormLauncher.RestoreFormBounds(Me, 990, 760)

                columnLists = DataAccess2.GetTableSchema(tableName)
                If columnLists.Fields Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Enter Valid System Id"), TranslationModule.Translate("Warning Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Return inside the Try still runs the Finally, so the form is translated even
                    ' on this early exit.
                    Me.Close()
                    Return
                End If

                ' Each call maps a grid column name to a layout source name in columnLists.
                ' f_Manufacturers0 takes its layout from f_Manufacturers3; every other column uses
                ' its own name.
                GridHelper.SetColumnLayoutValue("Id", "Id", columnLists)
                GridHelper.SetColumnLayoutValue("f_Manufacturers0", "f_Manufacturers3", columnLists)
                GridHelper.SetColumnLayoutValue("Active", "Active", columnLists)
                GridHelper.SetColumnLayoutValue("Delivery_in_days", "Delivery_in_days", columnLists)
                GridHelper.SetColumnLayoutValue("Price", "Price", columnLists)
                GridHelper.SetColumnLayoutValue("EAN13", "EAN13", columnLists)
                GridHelper.SetColumnLayoutValue("UnitPriceWithoutVat", "UnitPriceWithoutVat", columnLists)
                GridHelper.SetColumnLayoutValue("WholesalePrice", "WholesalePrice", columnLists)
                GridHelper.SetColumnLayoutValue("Weight", "Weight", columnLists)

                selectSql = CallerVerifier.GetString2(-1144901146) & tableName
                secondQueryPart = String.Empty
                thirdQueryPart = String.Empty
                ' Both extra query parts are empty here. LoadData runs querySql, while SaveChanges
                ' passes selectSql.
                querySql = DataAccess.JoinNonEmpty(selectSql, secondQueryPart, thirdQueryPart)
                LoadData()

                ' The count is taken right after the first load, before any user edits, to serve
                ' as the baseline for FormClosed.
                initialRowCount = DataView.DataRowCount

                GridHelper.ApplyColumnLayout(DataView, columnLists, fieldNames)
                ' fieldNames goes through ApplyColumnLayout first, and its Count then sizes these
                ' lists.
                blankValues = DataAccess.CreateBlankStrings(fieldNames.Count)
                spareValues = DataAccess.CreateBlankStrings(fieldNames.Count)

                DataView.OptionsView.ColumnAutoWidth = True

                ' The handlers are called directly with Nothing to push the initial checked state
                ' of the toggles onto the view. They read only the toolbar items, so the missing
                ' arguments do not matter.
                FindPanelItem_CheckedChanged(Nothing, Nothing)
                AutoFilterItem_CheckedChanged(Nothing, Nothing)

                SetColumnWidths(DataView)

                ' The grid is forced to initialise so that FocusRowByValue can find rows before
                ' the form is shown.
                DataGrid.ForceInitialize()

                If focusValue <> "-1" Then GridHelper.FocusRowByValue(DataView, focusValue, keyField)

            Catch ex As Exception

                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

            End Try

        Finally
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
        End Try

    End Sub

    Private Sub LoadData()

        Try

            Try

                ' The wait form is shown while the query runs. The outer Finally closes it whether
                ' the fill succeeds or fails.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' Queued keys refer to rows of the previous data source, so they are dropped
                ' before the grid is rebound.
                deletedKeys.Clear()
                DataGrid.DataSource = DataAccess2.FillDataTable(querySql, "ProductAttribute")

            Catch
            End Try

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try

            ' The focused row handle, which is a position and not a key, is kept across the
            ' reload. After the refill, the same position is focused again, whatever row now sits
            ' there.
            Dim id As Integer = DataView.FocusedRowHandle

            LoadData()

            DataView.FocusedRowHandle = id
            Call DataView.MakeRowVisible(DataView.FocusedRowHandle)
        Catch
        End Try
    End Sub
    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        Call DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        ' The save runs only if the current row passes validation after the editor is committed.
        ' Saving this way reloads the grid afterwards.
        If DataView.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    Private Sub SaveChanges(reload As Boolean)

        Try

            Try

                ' The save button is disabled while saving so it cannot be triggered again
                ' mid-save. The Finally re-enables it even when the save throws.
                Me.SaveItem.Enabled = False

                If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, selectSql, keyField, columnLists, fieldNames, blankValues, deletedKeys, Nothing, Nothing, False) = True Then

                    ' dataSaved is set only when SaveModifiedGridRows returns True. A failed save
                    ' leaves the caller's editors untouched on close.
                    dataSaved = True

                    If reload Then RefreshItem_ItemClick(Nothing, Nothing)

                End If

            Catch
            End Try

        Finally

            Me.SaveItem.Enabled = True

        End Try

    End Sub

    Private Sub DataView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for a row that fails validation. The row
        ' stays invalid, so UpdateCurrentRow in the save paths returns False.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Price and f_Manufacturers0 are checked here through e. Their result decides whether
            ' saving and closing can proceed.
            GridHelper.ValidateColumnNotEmpty(view, "Price", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "f_Manufacturers0", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Any answer other than Yes leaves the rows in place. Button2 makes No the default.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Delete selected or current row(s)?"), TranslationModule.Translate("Confirm delete"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return
            ' Deleted rows' keys go into deletedKeys. They are written to the database only at the
            ' next save.
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedKeys, keyField)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Call DataView.AddNewRow()

    End Sub

    Private Sub LookupGridForm4_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F5 adds a row and F6 saves, reusing the toolbar handlers.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DataView_DoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick

        ' A row whose Id is DBNull has no record to open, so nothing is shown.
        If IsDBNull(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Id"))) Then Return

        Dim frm As New MainForm8(False, 0, "Id", CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Id"))), DataGrid, DataView, String.Empty)
        ' The detail form is owned by this form, which keeps it tied to this window.
        Me.AddOwnedForm(frm)
        frm.Show()

    End Sub

    Private Sub ViewDetailMenuItem_Click(sender As Object, e As EventArgs) Handles ViewDetailMenuItem.Click

        Try

            Dim row As DataRow = DataView.GetDataRow(DataView.FocusedRowHandle)

            ' A row without an Id gets an error message instead of a detail form.
            If AppHelper.IsNullOrEmptyValue(row("Id")) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Failed To Find aProductAttribute In Your Selection", TranslationModule.Translate("Warning Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' A True result ends here without creating another InvoiceSettingsForm.
            If FormLauncher.ActivateOwnedForm(Me, "InvoiceSettingsForm") = True Then Return

            Dim frm As New InvoiceSettingsForm(CInt(row("Id")))
            Me.AddOwnedForm(frm)
            frm.Show()

        Catch
        End Try

    End Sub

    Private Sub OpenRecordMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRecordMenuItem.Click
        ' Delegates to the double-click handler, which reads only DataView, so the Nothing
        ' arguments are harmless.
        DataView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor

        Try

            Dim fd As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only a SearchLookUpEdit opened on the Id column is adjusted. Its popup columns are
            ' built and its first column is hidden. The popup is then resized to fit the remaining
            ' columns.
            If fd.FocusedColumn.FieldName = "Id" Then
                If TypeOf (fd.ActiveEditor) Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim SearchLookUpEdit1 As DevExpress.XtraEditors.SearchLookUpEdit = DirectCast(fd.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                    SearchLookUpEdit1.Properties.PopulateViewColumns()

                    SearchLookUpEdit1.Properties.View.Columns(0).Visible = False

                    SearchLookUpEdit1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    SearchLookUpEdit1.Properties.View.BestFitColumns()
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

        Try

            ' An Integer column Tag limits the text length of the editor. Math.Abs makes a Tag of
            ' -50 give the same MaxLength of 50 as a Tag of 50.
            If TypeOf (DataView.FocusedColumn.Tag) Is Integer Then
                If TypeOf (DataView.ActiveEditor) Is DevExpress.XtraEditors.TextEdit Then

                    With CType(DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit)
                        .Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
                    End With

                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error" & ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
