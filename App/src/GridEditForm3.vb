' Edits, in a DevExpress grid, the rows of one table that belong to a single parent value, and
' keeps pairs of price columns in step through a VAT percentage. The constructor stores the table,
' key column and parent value. Load reads the schema, builds a filtered query, loads the rows
' through LoadDbList, and only then lays out the columns, because the lookup and editors are
' attached to columns by name. Edits and marked deletions stay in the grid and in paRowsToDelete
' until SaveGrid hands them, with the schema and filter lists, to GridHelper. Closing the form
' asks whether to save such pending work first.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridEditForm3
    ''' <summary>
    ''' Lookup editor from the calling form, if one was given; its value is refreshed through
    ''' GridHelper once this form has closed.
    ''' </summary>
    Private SearchLookUp As LookUpEdit

    Private pcTableName As String
    ''' <summary>
    ''' Schema of pcTableName from DataAccess2.GetTableSchema; Load closes the form when its Fields
    ''' are Nothing, so the other methods only run with a loaded schema.
    ''' </summary>
    Private pdMain As ProcessingState.ColumnLists = Nothing
    Private paTableColumns As New List(Of String)
    ''' <summary>
    ''' Key column used to collect rows for deletion, to save rows and to find the row to focus.
    ''' </summary>
    Private pcDbForeignKey As String
    Private pcParentFormFieldValue As String
    Private pcFocusValue As String
    Private pcDbSelect As String
    Private pcDbQuery As String
    Private pcDbFilter As String
    Private pcDbSortColumn As String

    Private paDefaultColumnsValue As New List(Of String)
    Private paLoadedColumnsValue As New List(Of String)
    ''' <summary>
    ''' Keys of rows the user has marked for deletion; they wait here until a save, and LoadDbList
    ''' clears them whenever the grid is reloaded.
    ''' </summary>
    Private paRowsToDelete As New List(Of String)
    ''' <summary>
    ''' Parallel lists: each column name in paFilterColumns pairs with the value at the same index
    ''' in paFilterValues, and both are passed on to the save.
    ''' </summary>
    Private paFilterColumns As New List(Of String)
    Private paFilterValues As New List(Of String)

    Private mcTextCurrentFilter As String

    ''' <summary>
    ''' VAT percentage, for example 21 for 21%, read once in Load and used by every recalculation in
    ''' CellValueChanged.
    ''' </summary>
    Private pnVatRate As Decimal
    Private pnValue As Decimal
    ''' <summary>
    ''' Set just before the code writes a derived cell, so that the CellValueChanged event raised by
    ''' that write is swallowed instead of recalculating the first cell again.
    ''' </summary>
    Private mbSkipCellValueChanged As Boolean = False

    Private pcProductLookUp As New RepositoryItemLookUpEdit
    Private pcMainEditor As RepositoryItemTextEdit

#Region "Constructor"
    ''' <summary>
    ''' Only Sender is required. The other arguments set the key column, the window title (only when
    ''' ParentFormField is not empty), the parent value that filters the rows, and whether the
    ''' find-panel and auto-filter toggles are shown.
    ''' </summary>
    Public Sub New(ByVal Sender As String, Optional ByVal OnForeignKey As String = "Id", Optional ByVal ParentFormField As String = "", Optional ByVal ParentFormFieldValue As String = "", Optional ByVal btnAllowAddNewVisible As Boolean = True, Optional ByVal btnAllowDeleteVisible As Boolean = True, Optional ByVal btnAllowEditVisible As Boolean = True, Optional ByVal popupLookupEdit As LookUpEdit = Nothing)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pcTableName = Sender
        pcDbForeignKey = OnForeignKey    'Id
        If ParentFormField.Length > 0 Then
            Me.Text = ParentFormField
        End If

        Me.SearchLookUp = popupLookupEdit

        pcParentFormFieldValue = ParentFormFieldValue
        If btnAllowAddNewVisible Then
            FindPanelToggle.Visibility = BarItemVisibility.Always
        Else
            FindPanelToggle.Visibility = BarItemVisibility.Never
        End If

        If btnAllowDeleteVisible Then
            AutoFilterToggle.Visibility = BarItemVisibility.Always
        Else
            AutoFilterToggle.Visibility = BarItemVisibility.Never
        End If
    End Sub
#End Region

#Region "FormEvents"

    Private Sub SearchLookUp_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
        ' Keeps the find-panel text of the closing search lookup so the current filter text is
        ' still available after the popup is gone.
        mcTextCurrentFilter = DirectCast(sender, SearchLookUpEdit).Properties.View.FindFilterText
    End Sub

    Private Sub FrmLastpurchases_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Lets the calling lookup editor pick up rows that were added or changed here.
        If Me.SearchLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(Me.SearchLookUp)
    End Sub

    Private Sub FrmLastpurchases_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any exception in this block is swallowed, so the form then closes without saving.
        Try
            ' Controle of huidige rij geupdate moet worden
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, paRowsToDelete) Then

                ' Waarschuwing huidige rij is gewijzigd!
                Dim SaveConfirm As Integer = CInt(
                        XtraMessageBox.Show(TranslationModule.Translate("Waarschuwing: Er is een onopgeslagen rij. Wilt u huidige rij opslaan?"),
                                            TranslationModule.Translate("Waarschuwing"),
                                            MessageBoxButtons.YesNoCancel,
                                            MessageBoxIcon.Question,
                                            MessageBoxDefaultButton.Button2))

                ' No is the default button (Button2). Yes saves first, No closes and drops the
                ' changes, and Cancel keeps the form open.
                If SaveConfirm = Windows.Forms.DialogResult.Yes Then

                    'Close Editor
                    DataGridView.CloseEditor()

                    ' Huidige rij updaten
                    If DataGridView.UpdateCurrentRow() Then
                        ' False skips the reload, because the form is about to close anyway.
                        SaveGrid(False)
                    Else
                        ' The current row failed validation, so the form stays open and the user
                        ' can correct it.
                        e.Cancel = True
                    End If

                ElseIf SaveConfirm = Windows.Forms.DialogResult.Cancel Then
                    ' Anuleren
                    e.Cancel = True
                End If
            End If
        Catch
        End Try

    End Sub
#End Region

#Region "Toolbar"
    Private Sub SetProductLookUp()
        Try
            ' Comma-separated descriptor that GridHelper reads to bind the product lookup. It
            ' stores SortCode as the value and shows Omschrijving.
            pcProductLookUp.Tag = "!,," & DataAccess.FormatLabelText("Producten opzoeken", "", False) & ",01,__LookUpLink,Products,SortCode,ProductHeader,,ASC,,,,800,400;"
            GridHelper.BindRepositoryLookUpFromFile(pcProductLookUp, CStr(pcProductLookUp.Tag), "SortCode", "Omschrijving", "", False, 14)
            DataGrid.RepositoryItems.Add(pcProductLookUp)
            ' This needs the ProductHeader column to exist, so it can only run after the data has
            ' been loaded and the layout applied in Load.
            DataGridView.Columns("ProductHeader").ColumnEdit = pcProductLookUp
        Catch
        End Try
    End Sub

    Private Sub CheckMultiSelect(aGridView As GridView)
        Try
            ' SortCode is pinned to the left but hidden; it still drives the sort order given in
            ' the query.
            DataGridView.Columns("SortCode").Fixed = FixedStyle.Left
            DataGridView.Columns("SortCode").Visible = False
            DataGridView.Columns("AbMutation").Visible = False

            DataGridView.Columns("ProductHeader").Width = 110

            DataGridView.Columns("ProductPriceIn").Width = 90
            DataGridView.Columns("SalesPriceEx").Width = 90
            DataGridView.Columns("SalesPriceInc").Width = 90
            DataGridView.Columns("SalesMargin").Width = 90

            GridHelper.FormatNumericColumnDecimals(DataGridView, "ProductPriceIn", 4)
            GridHelper.FormatNumericColumnDecimals(DataGridView, "SalesPriceEx", 4)
            GridHelper.FormatNumericColumnDecimals(DataGridView, "SalesPriceInc", 4)
            GridHelper.FormatNumericColumnDecimals(DataGridView, "SalesMargin", 4)

            ' One shared editor with four-digit precision serves all four price columns, so a
            ' change to it affects all of them.
            pcMainEditor = GridHelper.CreatePrecisionTextEdit(4, 4)
            DataGridView.Columns("ProductPriceIn").ColumnEdit = pcMainEditor
            DataGridView.Columns("SalesPriceEx").ColumnEdit = pcMainEditor
            DataGridView.Columns("SalesPriceInc").ColumnEdit = pcMainEditor
            DataGridView.Columns("SalesMargin").ColumnEdit = pcMainEditor

        Catch pcException As Exception
            ' A layout failure only shows a timed alert; the grid stays usable with the default
            ' column settings.
            GridHelper.ShowTimedAlert("Fout bij het searchen: " + pcException.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub FrmLastpurchases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Restores the saved window bounds, passing 710 by 400 along with the form.
            FormLauncher.RestoreFormBounds(Me, 710, 400)
            pdMain = DataAccess2.GetTableSchema(pcTableName)

            If pdMain.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Geen tabel gedefinieerd. Sluit dit venster a.u.b."), TranslationModule.Translate("Fout"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            ' The VAT percentage is read from a column of another form's SecondLookUp, and the
            ' column is chosen by the database provider name. CDec throws if that value is not
            ' numeric, and the Catch below then reports it.
            pnVatRate = CDec(ServiceRegistry.GetDataEntryForm5().SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName()))

            GridHelper.SetColumnLayoutValue("AbMutation", "Mutatie", pdMain)
            GridHelper.SetColumnLayoutValue("ProductHeader", "Omschrijving", pdMain)
            GridHelper.SetColumnLayoutValue("ProductPriceIn", "Aankoopprijs", pdMain)
            GridHelper.SetColumnLayoutValue("SalesPriceEx", "Verkoopprijs excl.", pdMain)
            GridHelper.SetColumnLayoutValue("SalesPriceInc", "Verkoopprijs incl.", pdMain)
            GridHelper.SetColumnLayoutValue("SalesMargin", "Marge", pdMain)

            paFilterColumns.Clear()
            paFilterColumns.Add("AbMutation")
            ' The parent value is stored next to the AbMutation column name, so the save gets both
            ' as one filter pair.
            paFilterValues.Add(pcParentFormFieldValue)

            DataGridView.OptionsView.ColumnAutoWidth = True

            pcDbSelect = "SELECT * FROM " + pcTableName
            ' Single quotes in the parent value are doubled before it is embedded, so O'Brien
            ' becomes 'O''Brien' inside the literal.
            pcDbFilter = "WHERE HeaderId = '" + pcParentFormFieldValue.ToString().Replace("'", "''") + "'"
            pcDbSortColumn = "SortCode"
            pcDbQuery = DataAccess.JoinNonEmpty(pcDbSelect, pcDbFilter, pcDbSortColumn)

            ' The rows have to be loaded first, because the columns that the layout, lookup and
            ' editors use are created from this data source.
            LoadDbList()

            ' ApplyColumnLayout fills paTableColumns, so the two blank-value lists can only be
            ' sized to the column count after this call.
            GridHelper.ApplyColumnLayout(DataGridView, pdMain, paTableColumns)
            paDefaultColumnsValue = DataAccess.CreateBlankStrings(paTableColumns.Count)
            paLoadedColumnsValue = DataAccess.CreateBlankStrings(paTableColumns.Count)

            DataGridView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing to apply the toggles' current checked state to the grid; neither
            ' handler reads its arguments.
            FindPanelToggle_CheckedChanged(Nothing, Nothing)
            AutoFilterToggle_CheckedChanged(Nothing, Nothing)

            SetProductLookUp()
            CheckMultiSelect(DataGridView)
            DataGrid.ForceInitialize()

            If pcFocusValue <> "" Then
                GridHelper.FocusRowByValue(DataGridView, pcFocusValue, pcDbForeignKey)
            End If

        Catch pcException As Exception
            GridHelper.ShowTimedAlert("Fout bij het laden1: " + pcException.Message.ToString, 10000)

        Finally
            ' Finally also runs after the Exit Sub above, so the form is translated even when it
            ' closes straight away or loading fails.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub

    Private Sub LoadDbList()
        Try
            ' Shows a wait form while the query runs; Finally closes it even when the fill throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Marked deletions refer to the rows being replaced, so they are dropped before the
            ' reload.
            paRowsToDelete.Clear()
            ' Any failure of the query is swallowed, and the grid keeps its previous data source.
            DataGrid.DataSource = DataAccess2.FillDataTable(pcDbQuery, "LastPurchases")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadDbList()
    End Sub

    Private Sub DeleteRows_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddLookupItem.ItemClick
        Try
            ' Only Yes goes on; No is the default. The selected rows are removed from the grid and
            ' their keys are kept in paRowsToDelete until a save.
            If Windows.Forms.DialogResult.Yes = XtraMessageBox.Show(TranslationModule.Translate("U wilt de rij(en) verwijderen"), TranslationModule.Translate("Gegever verwijderen"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, paRowsToDelete, pcDbForeignKey)
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "menuAndtoolbar"
    Private Sub PrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintPreviewBarItem.ItemClick
        DataGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelToggle_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelToggle.CheckedChanged

        If FindPanelToggle.Checked Then
            ' Both options are needed: AllowFindPanel lets the panel exist, and AlwaysVisible
            ' keeps it open instead of hiding it when focus leaves.
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterToggle_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterToggle.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterToggle.Checked
    End Sub
#End Region

#Region "Actions"

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the value in the open cell editor. UpdateCurrentRow then runs
        ' ValidateRow, and the save only starts when the row passes.
        DataGridView.CloseEditor()
        If DataGridView.UpdateCurrentRow() Then
            SaveGrid(True)
        End If
    End Sub

    Private Sub SaveGrid(aLoadData As Boolean)
        Try
            ' Disabled while saving so that the save cannot start again before this one ends.
            ' Finally turns it back on, even after an exception.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataGridView, pcTableName, pcDbSelect, pcDbForeignKey, pdMain, paTableColumns, paDefaultColumnsValue, paRowsToDelete, paFilterColumns, paFilterValues, False) Then
                ' The grid is reloaded only after a successful save, so it then shows the stored
                ' rows and clears paRowsToDelete.
                If aLoadData Then
                    LoadDbList()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

#End Region

#Region "Validation of number fields"

    Private Sub DataGridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataGridView.CellValueChanged
        Try

            ' This event comes from the code's own write below, so the flag is reset and the cell
            ' is left as it is.
            If mbSkipCellValueChanged Then
                mbSkipCellValueChanged = False
                Exit Sub
            End If

            ' Columns are matched on their Name property, which has a col prefix, not on the field
            ' name. With a VAT rate of 21, a SalesPriceInc of 100 gives SalesMargin 100 + 100 × 21
            ' / 100 = 121.
            If e.Column.Name = "colSalesPriceInc" Then
                pnValue = CDec(DataGridView.GetRowCellValue(e.RowHandle, DataGridView.Columns("SalesPriceInc")))
                pnValue = pnValue + pnValue * pnVatRate / 100
                mbSkipCellValueChanged = True
                DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("SalesMargin"), pnValue)
            ElseIf e.Column.Name = "colSalesMargin" Then
                ' Goes the other way: a SalesMargin of 121 at 21% gives SalesPriceInc 121 / 1.21 =
                ' 100.
                pnValue = CDec(DataGridView.GetRowCellValue(e.RowHandle, DataGridView.Columns("SalesMargin")))
                pnValue = pnValue / (1 + pnVatRate / 100)
                mbSkipCellValueChanged = True
                DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("SalesPriceInc"), pnValue)
            ElseIf e.Column.Name = "colProductPriceIn" Then
                ' Same rule for the purchase pair: a ProductPriceIn of 10 at 21% gives
                ' SalesPriceEx 12.1.
                pnValue = CDec(DataGridView.GetRowCellValue(e.RowHandle, DataGridView.Columns("ProductPriceIn")))
                pnValue = pnValue + pnValue * pnVatRate / 100
                mbSkipCellValueChanged = True
                DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("SalesPriceEx"), pnValue)
            ElseIf e.Column.Name = "colSalesPriceEx" Then
                pnValue = CDec(DataGridView.GetRowCellValue(e.RowHandle, DataGridView.Columns("SalesPriceEx")))
                ' Inverse of the branch above: a SalesPriceEx of 12.1 at 21% gives ProductPriceIn
                ' 10.
                pnValue = pnValue / (1 + pnVatRate / 100)
                mbSkipCellValueChanged = True
                DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("ProductPriceIn"), pnValue)
            End If

        Catch pcException As Exception
            ' An empty cell makes CDec throw, and so does a division by zero; either shows a timed
            ' alert and leaves the paired cell unchanged.
            GridHelper.ShowTimedAlert("Fout bij het berekenen: " + pcException.Message.ToString, 10000)
        End Try

    End Sub
#End Region

#Region "ValidateRowEventArgs"

    Private Sub DataGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        ' Stops the grid from showing its own error message for a row that fails validation. The
        ' row stays focused so the user can correct it.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataGridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataGridView.ValidateRow
        Try

            Dim pcGrid = DirectCast(sender, GridView)

            ' Each call checks one column in turn on the row being validated. Exceptions are
            ' swallowed, so a failed check does not end the edit.
            GridHelper.ValidateColumnNotEmpty(pcGrid, "AbMutation", e, True)
            GridHelper.ValidateColumnNotEmpty(pcGrid, "ProductHeader", e, True)
            GridHelper.ValidateColumnNotEmpty(pcGrid, "ProductPrice", e, True)
            GridHelper.ValidateColumnNotEmpty(pcGrid, "SalesPrice", e, True)
            GridHelper.ValidateColumnNotEmpty(pcGrid, "SalesPriceVat", e, True)
            GridHelper.ValidateColumnNotEmpty(pcGrid, "SalesProfit", e, True)

        Catch
        End Try
    End Sub

#End Region

#Region "Menu Edit - Toolstrip New, ..."

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key goes through the same Yes/No/Cancel confirmation and deferred deletion as
        ' the toolbar delete.
        If e.KeyCode = Keys.Delete Then
            If Windows.Forms.DialogResult.Yes = XtraMessageBox.Show(TranslationModule.Translate("U wilt de rij(en) verwijderen"), TranslationModule.Translate("Gegever verwijderen"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, paRowsToDelete, pcDbForeignKey)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' Menu items reuse the toolbar handlers; none of them reads the sender or event arguments,
        ' so Nothing is passed.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteRows_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        DataGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataGridView.AddNewRow()
    End Sub

    Private Sub FrmLastpurchases_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Function-key shortcuts: F5 adds a row, F6 saves and F7 deletes, each through the same
        ' handler as its toolbar button.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteRows_ItemClick(Nothing, Nothing)
        End If
    End Sub

#End Region

End Class
