' Shows the rows of one table in gridView1 and lets the user add, edit, delete and save them,
' asking about unsaved edits before the form closes. On Load, the table schema is read into
' columnLayout and six grid captions are mapped onto it. BuildSelectQuery then builds fullQuery
' and loads the rows, after which the layout is applied, the helper lists are sized, the lookup
' editors are attached and a requested row is focused. The close check, delete and save all pass
' the shared listGridFocusedCol to GridHelper, and LoadData clears it on each reload. A positive
' emt_SamRegion filters the query, hides "Kode Barang" and prefills it on new rows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ProductSpecialForm

#Region "Fields"
    ''' <summary>
    ''' Lookup editor supplied by the caller; when set, it is refreshed after this form closes so it
    ''' can pick up changes made here.
    ''' </summary>
    Private cmb_SmallCabang As LookUpEdit
    ''' <summary>
    ''' Table that is queried, read for its schema and saved to.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144423233)
    ''' <summary>
    ''' Schema of tableName, filled in Load; if its Fields come back Nothing, Load shows a message
    ''' and closes the form.
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sets how many blank entries the next two lists get.
    ''' </summary>
    Private listGridColBahasan As New List(Of String)
    ''' <summary>
    ''' Key column used to delete rows, save rows and find the row named by depKodeToShow2.
    ''' </summary>
    Private idColumnName As String
    ''' <summary>
    ''' Key value to focus once loading is done; "-1" means no row is focused.
    ''' </summary>
    Private depKodeToShow2 As String
    Private selectStringQuery As String
    ''' <summary>
    ''' Joined from selectStringQuery, whereClause and orderByColumn in BuildSelectQuery; LoadData
    ''' runs it, so BuildSelectQuery must run before the first load.
    ''' </summary>
    Private fullQuery As String
    Private whereClause As String
    Private orderByColumn As String
    Private listGridAllColomnKolomName As New List(Of String)
    Private listGridColKeyValue As New List(Of String)
    ''' <summary>
    ''' Rows with pending changes or deletions, shared by the close check, delete and save; LoadData
    ''' clears it so no marks outlive a reload.
    ''' </summary>
    Private listGridFocusedCol As New List(Of String)
    Private repositoryItemLookUpEdit1 As New RepositoryItemLookUpEdit
    Private repositoryItemSearchLookUpEdit1 As New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Filter value; zero leaves the query unfiltered and "Kode Barang" visible, while a positive
    ''' value filters rows and prefills new ones.
    ''' </summary>
    Public emt_SamRegion As Integer
#End Region

    ''' <summary>
    ''' Only stores options here; the grid is built in Load. A non-empty formHeader is appended to
    ''' the translated title, and the two Boolean flags show or hide printFilterBar2 and
    ''' cmdLihatHistory.
    ''' </summary>
    Public Sub New(Optional ByVal idColumnName As String = "product_special_id",
                   Optional ByVal formHeader As String = "",
                   Optional ByVal depKodeToShow As String = "-1",
                   Optional ByVal itemBarVisible As Boolean = True,
                   Optional ByVal barLihatPIDCheck As Boolean = True,
                   Optional ByVal barLihatHistoryCheck As Boolean = True,
                   Optional ByVal In_cmbSmallCabang As LookUpEdit = Nothing,
                   Optional ByVal emtSamRegion As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        Me.idColumnName = idColumnName
        emt_SamRegion = emtSamRegion

        If formHeader.Length > 0 Then
            Me.Text = TranslationModule.Translate("Master Component Calculator") & " - " & formHeader
        End If

        cmb_SmallCabang = In_cmbSmallCabang
        depKodeToShow2 = depKodeToShow

        If itemBarVisible Then
            Me.printFilterBar2.Visibility = BarItemVisibility.Always
        Else
            Me.printFilterBar2.Visibility = BarItemVisibility.Never
        End If

        If barLihatPIDCheck Then
            Me.cmdLihatHistory.Visibility = BarItemVisibility.Always
        Else
            Me.cmdLihatHistory.Visibility = BarItemVisibility.Never
        End If
    End Sub

#Region "Methods"
    ''' <summary>
    ''' Saves the window bounds for RestoreFormBounds in Load to reuse, then refreshes the caller's
    ''' lookup if one was given.
    ''' </summary>
    Private Sub ProductSpecialForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If cmb_SmallCabang IsNot Nothing Then GridHelper.RefreshLookUpValue(cmb_SmallCabang)
    End Sub

    ''' <summary>
    ''' When changes are pending, Yes commits the focused row and saves without reloading, Cancel
    ''' keeps the form open, and No closes and drops the edits.
    ''' </summary>
    Private Sub ProductSpecialForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(gridView1, listGridFocusedCol) Then
                Dim iMsgRes As Integer = XtraMessageBox.Show(TranslationModule.Translate("Terdeteksi perubahaan pada data. Apakah akan disimpan??"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If iMsgRes = DialogResult.Yes Then
                    gridView1.CloseEditor()
                    ' UpdateCurrentRow fails when ValidateRow rejects the row; the close is then
                    ' cancelled so the user can correct it.
                    If gridView1.UpdateCurrentRow() Then Me.SaveData(False) Else e.Cancel = True
                    ' Checked again after saving so that rows which are still pending keep the
                    ' form open instead of being lost.
                    If GridHelper.HasPendingChangesOrDeletions(gridView1, listGridFocusedCol) Then e.Cancel = True
                ElseIf iMsgRes = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Attaches the "Size Region" lookup, whose source is named in its Tag, then calls
    ''' viewSearchPerDepartemen so both editors are set up in one call. The columns must already
    ''' exist, which is why Load calls this after ApplyColumnLayout.
    ''' </summary>
    Private Sub viewSearchKodeBarang()
        Try
            repositoryItemLookUpEdit1.Tag = CallerVerifier.GetString2(-1143199251)
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEdit1, CStr(repositoryItemLookUpEdit1.Tag),
                   "Size Region",
                   CallerVerifier.GetString2(-1143192962),
                   String.Empty, False, 14)

            gridControl1.RepositoryItems.Add(repositoryItemLookUpEdit1)
            gridView1.Columns("Size Region").ColumnEdit = repositoryItemLookUpEdit1
            viewSearchPerDepartemen()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the query text in the Tag from fixed pieces, MainMenuHelper.EditionName and a
    ''' formatted label, then binds the search lookup to that query for "Kode Barang".
    ''' </summary>
    Public Sub viewSearchPerDepartemen()
        Try
            repositoryItemSearchLookUpEdit1.Tag = CallerVerifier.GetString2(-1144211040) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143167879) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(repositoryItemSearchLookUpEdit1, repositoryItemSearchLookUpEdit1.View, CStr(repositoryItemSearchLookUpEdit1.Tag),
               CallerVerifier.GetString2(-1144101327),
               CallerVerifier.GetString2(-1144246832),
               String.Empty, True)
            ' The editor is registered with the grid control before it is assigned as the column's
            ' editor.
            gridControl1.RepositoryItems.Add(repositoryItemSearchLookUpEdit1)
            gridView1.Columns("Kode Barang").ColumnEdit = repositoryItemSearchLookUpEdit1
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the same column that BuildSelectQuery uses for ordering, then sets widths and tooltips
    ''' for the six mapped columns.
    ''' </summary>
    Private Sub attributAndToolTipColomn(ByVal view As GridView)
        Try
            gridView1.Columns(CallerVerifier.GetString2(-1144208458)).Visible = False

            ' With a filter value, InitNewRow fills "Kode Barang" from emt_SamRegion, so the
            ' column is hidden rather than given a width.
            If emt_SamRegion = 0 Then
                gridView1.Columns("Kode Barang").Width = 200
            Else
                gridView1.Columns("Kode Barang").Visible = False
            End If
            gridView1.Columns("Size Region").Width = 90
            gridView1.Columns("Status").Width = 90
            gridView1.Columns("Harga Modal Baru").Width = 100
            gridView1.Columns("waktu_ubah_modal").Width = 100
            gridView1.Columns("waktu_ubah_margin").Width = 100

            gridView1.Columns("Size Region").ToolTip = TranslationModule.Translate("Tentukan Size Region dengan Klik 2x berturut-turut atau mengetik nama Supplier.")
            gridView1.Columns("Harga Modal Baru").ToolTip = TranslationModule.Translate("Tentukan besarnya modal untuk item product ini.")
            gridView1.Columns("waktu_ubah_modal").ToolTip = TranslationModule.Translate("Kolom ini menampilkan waktu terakhir yang rekening bank ini ditransaksikan.") ' This column shows the date of the latest transaction made on this bank."
            gridView1.Columns("waktu_ubah_margin").ToolTip = TranslationModule.Translate("Kolom ini menampilkan waktu pembuatan data.") 'This column is showing the created date of a data."
            gridView1.Columns("Status").ToolTip = TranslationModule.Translate("Kolom ini menampilkan status data apakah aktif atau tidak aktif.") '"This column is showing up the status of the data, active or unactive."
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Example: with emt_SamRegion = 5, whereClause is the fixed prefix text, then "5", then the
    ''' suffix text; with 0 or less it is empty. The query is rebuilt only here, so changing
    ''' emt_SamRegion takes effect only after this is called again.
    ''' </summary>
    Public Sub BuildSelectQuery()
        Try
            selectStringQuery = CallerVerifier.GetString2(-1143133520) & tableName
            If emt_SamRegion > 0 Then
                whereClause = CallerVerifier.GetString2(-1143120661) & CStr(emt_SamRegion) & CallerVerifier.GetString2(-1144100262)
            Else
                whereClause = String.Empty
            End If
            orderByColumn = CallerVerifier.GetString2(-1144208458)
            fullQuery = DataAccess.JoinNonEmpty(selectStringQuery, whereClause, orderByColumn)
            ' Rows load here, before Load applies the column layout and editors.
            LoadData()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: schema, caption mapping, query and data, layout, list sizing,
    ''' toggles, editors, column sizing, then row focus.
    ''' </summary>
    Private Sub ProductSpecialForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 750, 450)
            columnLayout = DataAccess2.GetTableSchema(tableName)
            ' Without a schema nothing can be mapped or saved, so the form closes at once; the
            ' Finally block still translates it.
            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If
            ' Links each grid caption to its field in columnLayout before ApplyColumnLayout uses
            ' the layout.
            GridHelper.SetColumnLayoutValue("Kode Barang", CallerVerifier.GetString2(-1144223305), columnLayout)
            GridHelper.SetColumnLayoutValue("Size Region", CallerVerifier.GetString2(-1143192962), columnLayout)
            GridHelper.SetColumnLayoutValue("Status", CallerVerifier.GetString2(-1143193155), columnLayout)
            GridHelper.SetColumnLayoutValue("Harga Modal Baru", CallerVerifier.GetString2(-1144235857), columnLayout)
            GridHelper.SetColumnLayoutValue("waktu_ubah_modal", CallerVerifier.GetString2(-1143135172), columnLayout)
            GridHelper.SetColumnLayoutValue("waktu_ubah_margin", CallerVerifier.GetString2(-1143134743), columnLayout)
            BuildSelectQuery()
            GridHelper.ApplyColumnLayout(gridView1, columnLayout, listGridColBahasan)
            ' Both lists get one blank entry per column in listGridColBahasan; SaveData passes the
            ' first of them to GridHelper.
            listGridAllColomnKolomName = DataAccess.CreateBlankStrings(listGridColBahasan.Count)
            listGridColKeyValue = DataAccess.CreateBlankStrings(listGridColBahasan.Count)

            Me.gridView1.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers with Nothing makes the grid match the initial checked
            ' state of the bar items.
            printFilterBar2_CheckedChanged(Nothing, Nothing)

            cmdLihatHistory_CheckedChanged(Nothing, Nothing)

            viewSearchKodeBarang()
            attributAndToolTipColomn(gridView1)

            ' Forces the grid to finish building its rows so that FocusRowByValue can find the
            ' requested key.
            gridControl1.ForceInitialize()

            If depKodeToShow2 <> "-1" Then
                GridHelper.FocusRowByValue(gridView1, depKodeToShow2, idColumnName)
            End If
        Catch ex As Exception
            ' Any failure during load is shown as a timed alert instead of stopping the form;
            ' Finally translates the form on every path, including the early exit.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, barManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the pending-row marks before rebinding so they cannot refer to rows that are gone;
    ''' the wait form is closed in Finally even if the query fails.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            listGridFocusedCol.Clear()
            gridControl1.DataSource = DataAccess2.FillDataTable(fullQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the existing fullQuery without rebuilding it.
    ''' </summary>
    Private Sub cmdLoad_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles cmdLoad.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Any answer other than Yes leaves the rows untouched; the helper handles the selected rows by
    ''' idColumnName and tracks them in listGridFocusedCol.
    ''' </summary>
    Private Sub cmdRemove_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles cmdRemove.ItemClick
        Try
            If Not (XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin menghapus data pada warna merah ini??"), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(gridView1, listGridFocusedCol, idColumnName)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both bar buttons open the same print preview of the grid.
    ''' </summary>
    Private Sub cmd_buatWorkSheet(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles barButtonItem1.ItemClick, componentDetail_barBtn.ItemClick
        gridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' The checked state turns the find panel on or off and also allows or blocks it, so it cannot
    ''' be opened while unchecked.
    ''' </summary>
    Private Sub printFilterBar2_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles printFilterBar2.CheckedChanged
        If printFilterBar2.Checked Then
            gridView1.OptionsFind.AllowFindPanel = True
            gridView1.OptionsFind.AlwaysVisible = True
            gridView1.ShowFindPanel()
        Else
            gridView1.OptionsFind.AllowFindPanel = False
            gridView1.OptionsFind.AlwaysVisible = False
            gridView1.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' The auto filter row is shown exactly when cmdLihatHistory is checked.
    ''' </summary>
    Private Sub cmdLihatHistory_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles cmdLihatHistory.CheckedChanged
        gridView1.OptionsView.ShowAutoFilterRow = cmdLihatHistory.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the cell being edited into the row; UpdateCurrentRow runs ValidateRow,
    ''' and saving happens only if the row passes.
    ''' </summary>
    Private Sub cmdSave_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles cmdSave.ItemClick
        gridView1.CloseEditor()

        If gridView1.UpdateCurrentRow() Then
            SaveData(True)
        End If
    End Sub

    ''' <summary>
    ''' The button is disabled while saving to stop a second save starting, and Finally re-enables
    ''' it. Data is reloaded only when the helper reports success and reloadAfterSave is True;
    ''' FormClosing passes False because the form is closing.
    ''' </summary>
    Private Sub SaveData(ByVal reloadAfterSave As Boolean)
        Try
            cmdSave.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, gridView1, tableName, selectStringQuery, idColumnName, columnLayout, listGridColBahasan, listGridAllColomnKolomName, listGridFocusedCol, Nothing, Nothing, False) Then
                If reloadAfterSave Then LoadData()
            End If
        Catch ex As Exception
        Finally
            cmdSave.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' NoAction stops the grid from showing its own error dialog when ValidateRow rejects a row.
    ''' </summary>
    Private Sub gridView1_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles gridView1.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Each of the six mapped columns is checked in turn against the same event args, so the helper
    ''' can mark the row as invalid.
    ''' </summary>
    Private Sub gridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles gridView1.ValidateRow
        Try
            Dim iGridView As GridView = DirectCast(sender, GridView)

            GridHelper.ValidateColumnNotEmpty(iGridView, "Kode Barang", e, True)
            GridHelper.ValidateColumnNotEmpty(iGridView, "Size Region", e, True)
            GridHelper.ValidateColumnNotEmpty(iGridView, "Status", e, True)
            GridHelper.ValidateColumnNotEmpty(iGridView, "Harga Modal Baru", e, True)
            GridHelper.ValidateColumnNotEmpty(iGridView, "waktu_ubah_modal", e, True)
            GridHelper.ValidateColumnNotEmpty(iGridView, "waktu_ubah_margin", e, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Delete key follows the same confirm-then-delete path as cmdRemove, but without a Try block.
    ''' </summary>
    Private Sub gridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Not (XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin menghapus data pada warna merah ini??"), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(gridView1, listGridFocusedCol, idColumnName)
        End If
    End Sub

    ''' <summary>
    ''' Context menu items route to the bar handlers so both paths behave the same.
    ''' </summary>
    Private Sub cmSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmSave.Click
        cmdSave_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub cmRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmRemove.Click
        cmdRemove_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Starts a new row; InitNewRow fills in its defaults.
    ''' </summary>
    Private Sub gridView_AddNewRow(ByVal sender As Object, ByVal e As EventArgs) Handles cmAdd.Click
        gridView1.AddNewRow()
    End Sub

    Private Sub gridView_SelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmSelectAll.Click
        gridView1.SelectAll()
    End Sub

    Private Sub gridView_UnSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmClearSelection.Click
        gridView1.ClearSelection()
    End Sub

    Private Sub cmdTambah_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles cmdTambah.ItemClick
        gridView1.AddNewRow()
    End Sub

    ''' <summary>
    ''' Fills defaults for a new row: with emt_SamRegion = 5, "Kode Barang" becomes 5, and with 0 it
    ''' stays empty. Size Region is set to 1, Status to 0, Harga Modal Baru to 0.0 and
    ''' waktu_ubah_modal to today's date.
    ''' </summary>
    Private Sub gridView1_CustomInitializeNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles gridView1.InitNewRow
        Try
            If emt_SamRegion > 0 Then
                gridView1.SetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns("Kode Barang"), emt_SamRegion)
            End If

            gridView1.SetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns("Size Region"), 1)
            gridView1.SetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns("Status"), 0)
            gridView1.SetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns("Harga Modal Baru"), 0.0)
            gridView1.SetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns("waktu_ubah_modal"), Today.Date)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the bar buttons.
    ''' </summary>
    Private Sub ProductSpecialForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            cmdTambah_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            cmdSave_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            cmdRemove_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Each time the search lookup opens on "Kode Barang", it fills its columns, hides the first
    ''' one and best-fits the rest, resizing the popup to fit.
    ''' </summary>
    Private Sub gridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles gridView1.ShownEditor
        Try
            Dim iGridView As GridView = DirectCast(sender, GridView)
            If iGridView.FocusedColumn.FieldName = "Kode Barang" Then
                If TypeOf iGridView.ActiveEditor Is SearchLookUpEdit Then
                    Dim iEditor As SearchLookUpEdit = DirectCast(iGridView.ActiveEditor, SearchLookUpEdit)
                    iEditor.Properties.PopulateViewColumns()
                    iEditor.Properties.View.Columns(0).Visible = False
                    iEditor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    iEditor.Properties.View.BestFitColumns()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
