''' <summary>
''' Shows the rows of one database table in a DevExpress grid and lets the user add, edit and delete
''' them, then save them together. On load the form reads the table schema and registers column
''' layouts. It then builds the SQL query, fills the grid, and attaches lookup editors to the
''' KodeBarang, IsComplete and IdCabang columns. Deleted keys collect in deletedRecordIds and edits
''' stay in the grid's data source until SaveGridChanges hands both, with the layout state, to
''' GridHelper.SaveModifiedGridRows. EditMode filters the query, hides KodeBarang and seeds new
''' rows. Closing with pending changes or deletions offers to save first.
''' </summary>
Public NotInheritable Class RecordGridForm27


    ''' <summary>
    ''' EditMode takes its value from _IsComplete. _IsEditPDF and _IsEditEXCEL only show or hide the
    ''' find-panel and auto-filter bar items.
    ''' </summary>
    Public Sub New(Optional ByVal _PkName As String = "Id", Optional ByVal _tableTransactionHeaderName As String = "", Optional ByVal _filterIdPartner As String = "-1", Optional _IsEditPDF As Boolean = True, Optional ByVal _IsEditEXCEL As Boolean = True, Optional ByVal _IsPrint As Boolean = True, Optional ByVal _xtraParent As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal _IsComplete As Integer = 0)
        InitializeComponent()

        Me.pkName = _PkName
        Me.EditMode = _IsComplete
        ' An empty header name keeps the form's existing title.
        If _tableTransactionHeaderName.Length > 0 Then
            Me.Text = TranslationModule.Translate("Stok Barang Rinci") & " - " & _tableTransactionHeaderName
        End If
        xtraEditorParent = _xtraParent
        filterIdPartner = _filterIdPartner

        ' This sets only the bar item's visibility. Whether the find panel actually shows is
        ' decided later from the item's Checked state, when OnFormLoad calls
        ' OnMenuToggleFilterPanel.
        If (_IsEditPDF) Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If


        If (_IsEditEXCEL) Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

#Region "UI Form"
    ''' <summary>
    ''' Lookup editor on the calling form. It is refreshed when this form closes so it can pick up
    ''' rows changed here, and Nothing skips the refresh.
    ''' </summary>
    Private xtraEditorParent As DevExpress.XtraEditors.LookUpEdit
    Private tableTransactionHeaderName As String = ""
    ''' <summary>
    ''' Schema from GetTableSchema. Fields being Nothing is treated as a missing table, and the
    ''' schema is also passed to the save routine.
    ''' </summary>
    Private layoutDataType As ProcessingState.ColumnLists = Nothing
    Private existingLayoutColumns As New List(Of String)
    Private pkName As String
    ''' <summary>
    ''' The value "-1" means no row is focused after loading.
    ''' </summary>
    Private filterIdPartner As String
    ''' <summary>
    ''' sqlQueryInitial is kept apart from the full query because SaveModifiedGridRows receives it.
    ''' </summary>
    Private sqlQueryInitial As String
    Private sqlQuery As String
    Private sqlQueryWhere As String
    Private sqlQueryOrderBy As String
    ''' <summary>
    ''' Filled at load with one blank string per layout column and passed to the save routine.
    ''' </summary>
    Private existingChangedRecordIds As New List(Of String)
    Private changedRecordIds As New List(Of String)
    ''' <summary>
    ''' Key values of rows removed from the grid but not yet deleted in the database. ReloadData
    ''' clears it, so a reload drops pending deletions.
    ''' </summary>
    Private deletedRecordIds As New List(Of String)
    Private lookUpEditIdTransactionComplete As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private searchLookUpEditIdTransactionHeader As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private lookUpEditIdCabang As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' A value of 0 or less shows every row. A positive value filters the query, hides KodeBarang
    ''' and is written into KodeBarang of each new row.
    ''' </summary>
    Public EditMode As Integer

    ''' <summary>
    ''' Saves the bounds that RestoreFormBounds reads on the next load.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If (Not xtraEditorParent Is Nothing) Then
            GridHelper.RefreshLookUpValue(xtraEditorParent)
        End If
    End Sub

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only unsaved edits or pending deletions trigger the prompt. The default button is
            ' the second one (No), so pressing Enter closes without saving.
            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedRecordIds) Then
                Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Data pada form ini telah berubah, apakah ingin disimpan terlebih dahulu sebelum menutup form?"), TranslationModule.Translate("Konfirmasi Simpan Sebelum Menutup"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If (answer = DialogResult.Yes) Then
                    ' CloseEditor commits the value still in the cell editor so UpdateCurrentRow
                    ' validates and posts it.
                    DataView.CloseEditor()
                    ' If the focused row fails validation, nothing is saved and the close is
                    ' cancelled.
                    If (DataView.UpdateCurrentRow()) Then
                        ' No reload is requested because the form is closing. If changes remain
                        ' after the save, the close is cancelled so they are not lost.
                        SaveGridChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataView, deletedRecordIds) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf (answer = DialogResult.Cancel) Then
                    ' Cancel keeps the form open, while No falls through and closes, discarding
                    ' the edits. Any exception in this handler lets the close go ahead.
                    e.Cancel = True

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Setatus"
    Private Sub OnMenuSetStatus()
        Try
            ' The Tag holds the field name passed as the lookup's binding key.
            lookUpEditIdTransactionComplete.Tag = "IsComplete"

            ' ConfigureSearchColumns is called from inside this Try, so a failure binding
            ' IsComplete also skips the KodeBarang and IdCabang editors.
            GridHelper.BindRepositoryLookUpFromFile(lookUpEditIdTransactionComplete, CStr(lookUpEditIdTransactionComplete.Tag), "vIsComplete", "IsComplete", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(lookUpEditIdTransactionComplete)
            DataView.Columns("IsComplete").ColumnEdit = lookUpEditIdTransactionComplete
            ConfigureSearchColumns()
        Catch
        End Try


    End Sub
#End Region
    Public Sub ConfigureSearchColumns()
        Try
            ' The Tag is an SQL expression that joins KodeBarang, the NamaBarang result and the
            ' Stringfaktur result with " | " separators. It is passed to BindSearchLookUpFromQuery
            ' together with NoFaktur and IdCabang.
            searchLookUpEditIdTransactionHeader.Tag = "KodeBarang + ' | ' + " & MainMenuHelper.EditionName & ".dbo.NamaBarang(KodeBarang) + ' | ' + " & DataAccess.FormatLabelText("TableAdmin", "", False) & ".dbo.Stringfaktur(NoFaktur,6)"

            GridHelper.BindSearchLookUpFromQuery(searchLookUpEditIdTransactionHeader, searchLookUpEditIdTransactionHeader.View, CStr(searchLookUpEditIdTransactionHeader.Tag), "NoFaktur", "IdCabang", String.Empty, True)
            DataGrid.RepositoryItems.Add(searchLookUpEditIdTransactionHeader)
            DataView.Columns("KodeBarang").ColumnEdit = searchLookUpEditIdTransactionHeader
            ' The popup keeps its own filter row and find box always visible.
            searchLookUpEditIdTransactionHeader.View.OptionsView.ShowAutoFilterRow = True
            searchLookUpEditIdTransactionHeader.View.OptionsFind.AlwaysVisible = True


            lookUpEditIdCabang.Tag = "IdCabang"


            GridHelper.BindRepositoryLookUpFromFile(lookUpEditIdCabang, CStr(lookUpEditIdCabang.Tag), "IdCabang", "NamaCabang", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(lookUpEditIdCabang)
            DataView.Columns("IdCabang").ColumnEdit = lookUpEditIdCabang

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' One Try covers every column, so a missing column stops the settings after it. Because
    ''' OnFormLoad turns ColumnAutoWidth on, these widths are scaled to fit the grid.
    ''' </summary>
    Private Sub PopulateGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            DataView.Columns("NoFaktur").Visible = False
            ' KodeBarang is hidden in edit mode because OnInitNewRow fills it with EditMode.
            If (EditMode = 0) Then
                DataView.Columns("KodeBarang").Width = 100
            Else
                DataView.Columns("KodeBarang").Visible = False
            End If
            DataView.Columns("IsComplete").Width = 100
            DataView.Columns("Qty").Width = 290
            DataView.Columns("IdCabang").Width = 150
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' With EditMode 2 the pieces are "SELECT * From &lt;table&gt;", "WHERE IsCompleteDetil = 2 AND
    ''' IsDeleted = 0" and "NoFaktur". With EditMode 0 or less, the WHERE piece handed to
    ''' JoinNonEmpty is empty.
    ''' </summary>
    Public Sub BuildQuery()
        Try

            sqlQueryInitial = "SELECT * From " & tableTransactionHeaderName
            If EditMode > 0 Then
                sqlQueryWhere = "WHERE IsCompleteDetil = " & Me.EditMode & " AND IsDeleted = 0"
            Else
                sqlQueryWhere = String.Empty
            End If

            sqlQueryOrderBy = "NoFaktur"

            sqlQuery = DataAccess.JoinNonEmpty(sqlQueryInitial, sqlQueryWhere, sqlQueryOrderBy)
            ' Reloads at once so the grid matches the new query, which also clears pending
            ' deletions.
            ReloadData()

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The order of steps matters. The schema comes first, column layouts are registered before
    ''' ApplyColumnLayout, and BuildQuery sets the data source before the layout is applied. The
    ''' layout column count then sizes the two id lists, and the lookup editors are attached only
    ''' once the columns exist.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            FormLauncher.RestoreFormBounds(Me, 790, 550)
            Me.layoutDataType = DataAccess2.GetTableSchema(Me.tableTransactionHeaderName)
            ' A missing schema shows an error and closes the form. The Finally block still
            ' translates the form.
            If (Me.layoutDataType.Fields Is Nothing) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Form Daftar Pencarian Faktur Penjualan dengan nama tabel yang diberikan tidak ditemukan"), TranslationModule.Translate("Nama Tabel Tidak Ditemukan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If


            GridHelper.SetColumnLayoutValue("KodeBarang", "NamaBaran", layoutDataType)
            GridHelper.SetColumnLayoutValue("IsComplete", "IsComplete", layoutDataType)
            GridHelper.SetColumnLayoutValue("IdCabang", "IdCabang", layoutDataType)
            GridHelper.SetColumnLayoutValue("Qty", "Qty", layoutDataType)
            BuildQuery()

            GridHelper.ApplyColumnLayout(DataView, layoutDataType, Me.existingLayoutColumns)


            ' Four layout columns, for example, give four blank strings in each list.
            existingChangedRecordIds = DataAccess.CreateBlankStrings(Me.existingLayoutColumns.Count)
            changedRecordIds = DataAccess.CreateBlankStrings(Me.existingLayoutColumns.Count)

            'ini biar kalo di sortir2 gak berantakan column width nya
            DataView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggles with Nothing applies the bar items' initial Checked state to the
            ' grid.
            OnMenuToggleFilterPanel(Nothing, Nothing)
            OnMenuToggleFilterRow(Nothing, Nothing)

            OnMenuSetStatus()

            PopulateGridColumns(DataView)

            ' ForceInitialize makes the grid build its rows before FocusRowByValue searches them
            ' by pkName.
            DataGrid.ForceInitialize()

            If (Me.filterIdPartner <> "-1") Then
                GridHelper.FocusRowByValue(Me.DataView, Me.filterIdPartner, Me.pkName)
            End If

        Catch ex As Exception
            ' Any load error is shown as a timed alert with 10000 passed as its duration argument.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The wait form is closed in Finally even when the query fails. If FillDataTable throws, the
    ''' assignment never runs and the old rows stay. "Id" is passed as the key column whatever
    ''' pkName holds.
    ''' </summary>
    Private Sub ReloadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedRecordIds.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(Me.sqlQuery, "Id")
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Reloading discards unsaved edits and pending deletions without asking.
    ''' </summary>
    Private Sub OnMenuReload(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ReloadData()
    End Sub
    ''' <summary>
    ''' Only Yes continues. Selected rows leave the grid and their pkName values go into
    ''' deletedRecordIds, and the database changes only on save.
    ''' </summary>
    Private Sub OnMenuDeleteSelectedRows(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah anda ingin menghapus data pada penampil data ini?"), TranslationModule.Translate("Konfirmasi Penghapusan Data"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (answer <> DialogResult.Yes) Then
                Return
            End If

            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedRecordIds, pkName)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Print and Preview both open the same preview.
    ''' </summary>
    Private Sub OnMenuPrintPreview(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Called at load and on each check change. Unchecking also disallows the find panel, not just
    ''' hides it.
    ''' </summary>
    Private Sub OnMenuToggleFilterPanel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
    Private Sub OnMenuToggleFilterRow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' If the focused row fails ValidateRow, UpdateCurrentRow returns False and nothing is saved.
    ''' </summary>
    Private Sub OnMenuSaveChanges(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If (DataView.UpdateCurrentRow) Then
            SaveGridChanges(True)
        End If

    End Sub

    ''' <summary>
    ''' SaveItem is disabled during the save so it cannot be triggered again, and Finally re-enables
    ''' it. The reload runs only when the save reports success and isNeedReload is True.
    ''' </summary>
    Private Sub SaveGridChanges(ByVal isNeedReload As Boolean)
        Try

            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, DataView, Me.tableTransactionHeaderName, Me.sqlQueryInitial, Me.pkName, Me.layoutDataType, Me.existingLayoutColumns, Me.existingChangedRecordIds, Me.deletedRecordIds, Nothing, Nothing, False) Then
                If isNeedReload Then ReloadData()
            End If

        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default error dialog for rows rejected in ValidateRow. The
    ''' caller learns of the rejection only through UpdateCurrentRow returning False.
    ''' </summary>
    Private Sub OnGridViewInvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub OnGridViewValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' A row is accepted only when KodeBarang, IsComplete and Qty all pass
            ' ValidateColumnNotEmpty.
            GridHelper.ValidateColumnNotEmpty(view, "KodeBarang", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "IsComplete", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Qty", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as the menu item, but outside any Try.
    ''' </summary>
    Private Sub OnGridControlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah anda ingin menghapus data pada penampil data ini?"), TranslationModule.Translate("Konfirmasi Penghapusan Data"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (answer <> DialogResult.Yes) Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedRecordIds, Me.pkName)
        End If
    End Sub
#End Region

#Region "Old Grid Events"
    ''' <summary>
    ''' The context-menu items reuse the toolbar handlers, passing Nothing for their event
    ''' arguments.
    ''' </summary>
    Private Sub OnMenuSaveTransactionHeaderMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextSaveMenu.Click
        OnMenuSaveChanges(Nothing, Nothing)
    End Sub

    Private Sub OnMenuDeleteTransactionHeaderMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextDeleteMenu.Click
        OnMenuDeleteSelectedRows(Nothing, Nothing)
    End Sub
    Private Sub OnMenuAddNewTransactionHeaderRecordMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextAddMenu.Click
        DataView.AddNewRow()
    End Sub

    Private Sub OnMenuSelectAllTransactionHeaderMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextSelectAllMenu.Click
        DataView.SelectAll()
    End Sub

    Private Sub OnMenuClearSelectionTransactionHeaderMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextClearMenu.Click
        DataView.ClearSelection()
    End Sub

    Private Sub OnMenuAddNewRecord(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' With EditMode 3, for example, KodeBarang of the new row is set to 3.
    ''' </summary>
    Private Sub OnInitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            If EditMode > 0 Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("KodeBarang"), EditMode)
            End If

            ' When GetGridForm4 returns a form and the new row's IsComplete is 1, Qty is copied from
            ' IdKegiatan on that form's focused row.
            If ServiceRegistry.GetGridForm4() IsNot Nothing Then
                If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("IsComplete")) = 1 Then
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Qty"), ServiceRegistry.GetGridForm4().DataView.GetRowCellValue(ServiceRegistry.GetGridForm4().DataView.FocusedRowHandle, ServiceRegistry.GetGridForm4().DataView.Columns("IdKegiatan")))
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its menu item.
    ''' </summary>
    Private Sub OnFormKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            OnMenuAddNewRecord(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            OnMenuSaveChanges(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            OnMenuDeleteSelectedRows(Nothing, Nothing)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' With EditMode 2 the text becomes "vTransaksiFaktur WHERE NoFaktur = 2  ORDER BY NoFaktur".
    ''' Both IsDirty branches build this same text. It is passed to ExecuteWithStatus, and the grid
    ''' then reloads.
    ''' </summary>
    Private Sub OnMenuShowDaftarTransaksi(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReportItem.ItemClick
        Try
            Dim existingview As String
            Dim whereClause As String = String.Empty
            If (EditMode > 0) Then
                whereClause = " WHERE NoFaktur = " & Me.EditMode & " "
            End If
            If DataAccess.IsDirty Then
                existingview = "vTransaksiFaktur" & whereClause & " ORDER BY NoFaktur"
            Else
                existingview = "vTransaksiFaktur" & whereClause & " ORDER BY NoFaktur"
            End If

            DataAccess2.ExecuteWithStatus(existingview, 30, False, True, True)
            ReloadData()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Runs each time a cell editor opens. Only the KodeBarang search editor is adjusted: its popup
    ''' columns are regenerated, the first is hidden, and the columns are best-fitted with the popup
    ''' resized to match.
    ''' </summary>
    Private Sub OnGridViewShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try

            Dim xtraGridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)


            If xtraGridView.FocusedColumn.FieldName = "KodeBarang" AndAlso TypeOf xtraGridView.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim searchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit = CType(xtraGridView.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                searchLookUpEdit.Properties.PopulateViewColumns()
                searchLookUpEdit.Properties.View.Columns(0).Visible = False
                searchLookUpEdit.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                searchLookUpEdit.Properties.View.BestFitColumns()

            End If
        Catch ex As Exception

        End Try


    End Sub


End Class
