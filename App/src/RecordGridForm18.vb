' A maintenance grid that loads table rows into MainGridView, lets the user add, edit, delete and
' paste rows, and writes changes back through GridHelper.SaveModifiedGridRows. Load builds the
' column layout and the query, fills the grid, then attaches the lookup editors and focuses a
' starting row. Deletions collect key values in deletedKeys until the next save, and ReloadData
' discards them whenever it refills the grid. Closing asks for confirmation while edits or
' deletions are pending. After closing, the caller's lookup editor or repository is refreshed so
' it shows the changed rows.
Imports DevExpress.XtraEditors

Public NotInheritable Class RecordGridForm18

    ''' <summary>
    ''' Lookup editor handed in by the caller and refreshed in FormClosed; Nothing when the form was
    ''' opened without one.
    ''' </summary>
    Private sourceLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Private tableName As String = ""
    ''' <summary>
    ''' Set from GetTableSchema in Load; a Nothing Fields list there means the schema read failed.
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its Count sizes originalValues and currentValues, so
    ''' those lists must be built after the layout is applied.
    ''' </summary>
    Private columnNames As New List(Of String)
    ''' <summary>
    ''' Key column used to focus the start row, to collect keys of deleted rows and to save changes.
    ''' </summary>
    Private keyFieldName As String
    ''' <summary>
    ''' The value "Kosong" makes Load skip focusing; any other value, including the default "-1", is
    ''' searched in the key column.
    ''' </summary>
    Private focusRowValue As String
    Private selectQuery As String
    ''' <summary>
    ''' Full query built from selectQuery, filterText and orderField by DataAccess.JoinNonEmpty;
    ''' ReloadData runs it.
    ''' </summary>
    Private dataQuery As String
    Private filterText As String
    Private orderField As String
    Private originalValues As New List(Of String)
    Private currentValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted since the last reload; passed to the pending-change check and to the
    ''' save, and cleared by ReloadData.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private sourceRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Created here but bound and attached only in SetupLookUpColumns, after the grid columns
    ''' exist.
    ''' </summary>
    Private subAssetLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private assetLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Public Sub New( _
                   Optional ByVal keyField As String = "Id", _
                   Optional ByVal title As String = "", _
                   Optional ByVal focusValue As String = "-1", _
                   Optional ByVal showFindPanel As Boolean = True, _
                   Optional ByVal showAutoFilter As Boolean = True, _
                   Optional ByVal allowEdit As Boolean = True, _
                   Optional ByVal lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, _
                   Optional ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing _
                   )
        InitializeComponent()
        ' InitializeComponent runs first because it creates FindPanelItem and AutoFilterRowItem,
        ' which the steps below modify.
        Me.keyFieldName = keyField
        If title.Length > 0 Then
            Me.Text = title
        End If
        Me.sourceLookUpEdit = lookUpEdit
        Me.sourceRepositoryLookUp = repositoryLookUp

        Me.focusRowValue = focusValue

        ' Only the bar items' visibility is set here; the find panel and filter row themselves
        ' follow each item's Checked state when Load calls their CheckedChanged handlers.
        If showFindPanel Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If showAutoFilter Then
            AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub


    Private Sub RecordGridForm18_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are stored before the lookups are refreshed, so a failure in either refresh still
        ' leaves the saved size and position.
        FormLauncher.SaveFormBounds(Me)
        If Not Me.sourceLookUpEdit Is Nothing Then
            GridHelper.RefreshLookUpValue(Me.sourceLookUpEdit)
        End If
        If Not Me.sourceRepositoryLookUp Is Nothing Then
            GridHelper.InitLookUpRepository(Me.sourceRepositoryLookUp)
        End If
    End Sub

    Private Sub RecordGridForm18_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Button2 makes No the default; Yes saves without reloading, Cancel keeps the form
            ' open, and No closes and drops the pending work.
            If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, Me.deletedKeys) Then
                Dim re = XtraMessageBox.Show(TranslationModule.Translate("Data tersimpan, terusin proses keluar dari form?"), TranslationModule.Translate("Peringatan software"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If re = System.Windows.Forms.DialogResult.Yes Then
                    Me.MainGridView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, so closing
                    ' is cancelled rather than losing the invalid edit.
                    If Me.MainGridView.UpdateCurrentRow Then
                        SaveChanges(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf re = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub


    Private Sub SetupLookUpColumns()
        Try
            ' Tag holds the key passed to BindRepositoryLookUpFromFile; each repository is added
            ' to DataGrid before being set as a column's editor. An exception, such as a missing
            ' column, ends the method silently and leaves the remaining lookup unattached.
            Me.subAssetLookUp.Tag = "IdSubAktiva"
            GridHelper.BindRepositoryLookUpFromFile(Me.subAssetLookUp, Me.subAssetLookUp.Tag, "Id_Sub_Aktiva", "Nama_Sub_Aktiva", String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(Me.subAssetLookUp)
            Me.MainGridView.Columns("Id_Sub_Aktiva").ColumnEdit = Me.subAssetLookUp


            Me.assetLookUp.Tag = "IdAktiva"
            GridHelper.BindRepositoryLookUpFromFile(Me.assetLookUp, Me.assetLookUp.Tag, "Id_Aktiva", "Nama_Aktiva", String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(Me.assetLookUp)
            Me.MainGridView.Columns("Id_Aktiva").ColumnEdit = Me.assetLookUp
        Catch
        End Try
    End Sub

    Private Sub SetColumnWidths(ByVal grv As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Assignments run in order inside one Try, so the first failing column stops the
            ' widths after it.
            Me.MainGridView.Columns("ID").Visible = False
            Me.MainGridView.Columns("Id_Aktiva").Width = 80
            Me.MainGridView.Columns("Id_Sub_Aktiva").Width = 100
            Me.MainGridView.Columns("Kode").Width = 130
        Catch
        End Try
    End Sub

    Private Sub RecordGridForm18_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 525, 530)
            ' Schema and layout are read before the query and the grid fill because
            ' ApplyColumnLayout needs both the layout and the loaded columns.
            Me.columnLayout = DataAccess2.GetTableSchema(Me.tableName)
            If Me.columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Mengakses data storing dari source database gagal. " & _
                    "Koneksi database atau data setting POS. Coba hubungi administrator aplikasi untuk bantuan lebih lanjut."), TranslationModule.Translate("Gagal akses data"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Pairs each key column with its display column in the layout before the layout is
            ' applied to the view.
            GridHelper.SetColumnLayoutValue("Id_Aktiva", "Nama_Aktiva", Me.columnLayout)
            GridHelper.SetColumnLayoutValue("Id_Sub_Aktiva", "Nama_Sub_Aktiva", Me.columnLayout)
            GridHelper.SetColumnLayoutValue("Kode", "", Me.columnLayout)
            GridHelper.SetColumnLayoutValue("", "", Me.columnLayout)

            Me.selectQuery = "" & Me.tableName
            Me.filterText = String.Empty
            Me.orderField = "ID"
            ' ReloadData must run before ApplyColumnLayout, since the grid columns only exist once
            ' a data source is set.
            Me.dataQuery = DataAccess.JoinNonEmpty(Me.selectQuery, Me.filterText, Me.orderField)
            Me.ReloadData()
            GridHelper.ApplyColumnLayout(Me.MainGridView, Me.columnLayout, Me.columnNames)

            Me.originalValues = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.currentValues = DataAccess.CreateBlankStrings(Me.columnNames.Count)

            Me.MainGridView.OptionsView.ColumnAutoWidth = True
            ' Handlers are called with Nothing to bring the grid in line with the bar items'
            ' current Checked state; both use only that state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)

            ' Lookups and widths are set after the data fill because they address grid columns by
            ' name.
            Me.SetupLookUpColumns()
            Me.SetColumnWidths(Me.MainGridView)

            ' ForceInitialize makes the rows available before FocusRowByValue searches them.
            Me.DataGrid.ForceInitialize()

            If Me.focusRowValue <> "Kosong" Then
                GridHelper.FocusRowByValue(Me.MainGridView, Me.focusRowValue, Me.keyFieldName)
            End If
        Catch eks As Exception
            GridHelper.ShowTimedAlert(eks.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally so the form's captions are translated even after a load
            ' error.
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub


#Region "RELOAD_DATA"


    Private Sub ReloadData()
        Try
            ' The wait form is closed in Finally, so a failed query never leaves it on screen; the
            ' exception is ignored and the grid keeps its previous data source.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Pending deletions are dropped because the refilled rows replace the grid content
            ' they referred to.
            Me.deletedKeys.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.dataQuery, "")
        Catch h As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    Private Sub RefreshItem_ItemClick(ByVal c As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ReloadData()
    End Sub

    Private Sub ClearRowsItem_ItemClick(ByVal c As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearRowsItem.ItemClick
        Try
            ' Only an explicit Yes proceeds; the selected rows' keys go into deletedKeys and are
            ' written only on the next save.
            Dim pe = XtraMessageBox.Show(TranslationModule.Translate("Anda yakin menghapus data terpilih ini ? Hati - hati jika data sudah dihapus, " & vbNewLine & " data tidak bisa dikembalikan."), TranslationModule.Translate("Peringatan software"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If pe <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me.deletedKeys, Me.keyFieldName)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(ByVal c As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelItem_CheckedChanged(ByVal c As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Enabling AllowFindPanel, AlwaysVisible and ShowFindPanel together keeps the panel shown;
        ' disabling all three hides it and stops it from being reopened.
        If Me.FindPanelItem.Checked Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal c As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub

    Private Sub CommitRowItem_ItemClick(ByVal c As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CommitRowItem.ItemClick
        ' CloseEditor pushes the open editor's text into the row, then UpdateCurrentRow triggers
        ' ValidateRow; nothing is saved when it returns False.
        Me.MainGridView.CloseEditor()
        If Me.MainGridView.UpdateCurrentRow Then
            SaveChanges(True)
        End If
    End Sub

    Private Sub SaveChanges(ByVal reloadAfterSave As Boolean)
        Try
            ' The commit button is disabled during the save so it cannot start a second save, and
            ' Finally re-enables it even after an error.
            Me.CommitRowItem.Enabled = False
            ' The save receives deletedKeys and originalValues; after a successful save with
            ' reload, the grid is refilled and RecordGridForm28's quantity repository is
            ' reconfigured.
            If GridHelper.SaveModifiedGridRows(Me, Me.MainGridView, Me.tableName, Me.selectQuery, Me.keyFieldName, Me.columnLayout, Me.columnNames, Me.originalValues, Me.deletedKeys, Nothing, Nothing, False) Then
                If reloadAfterSave Then
                    ReloadData()
                    ServiceRegistry.GetRecordGridForm28().ConfigureQuantityRepository()
                End If
            End If
        Catch
        Finally
            Me.CommitRowItem.Enabled = True
        End Try
    End Sub

#End Region

#Region "Aksi_Grid"

    Private Sub MainGridView_InvalidRowException(ByVal c As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction suppresses the grid's default error dialog; the rejected row still cannot be
        ' left until it is corrected.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(ByVal c As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim aksi As DevExpress.XtraGrid.Views.Grid.GridView = CType(c, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Id_Aktiva, Id_Sub_Aktiva and Kode must each be non-empty for the row to be accepted;
            ' any exception is swallowed, leaving the row as validated so far.
            GridHelper.ValidateColumnNotEmpty(aksi, "Id_Aktiva", e, True)
            GridHelper.ValidateColumnNotEmpty(aksi, "Id_Sub_Aktiva", e, True)
            GridHelper.ValidateColumnNotEmpty(aksi, "Kode", e, True)

        Catch
        End Try
    End Sub


    Private Sub DataGrid_KeyDown(ByVal c As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' Same confirmation and deletion flow as ClearRowsItem, but without an exception handler
        ' around it.
        If e.KeyCode = Keys.Delete Then
            Dim pe = XtraMessageBox.Show(TranslationModule.Translate("Anda yakin menghapus data terpilih ini ? Hati - hati jika data sudah dihapus, " & vbNewLine & " data tidak bisa dikembalikan."), TranslationModule.Translate("Peringatan software"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If pe <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me.deletedKeys, Me.keyFieldName)
        End If
    End Sub

    Private Sub SaveRowMenuItem_Click(ByVal c As Object, ByVal e As System.EventArgs) Handles SaveRowMenuItem.Click
        ' Context menu items reuse the toolbar handlers, passing Nothing because those handlers
        ' ignore their arguments.
        CommitRowItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ClearRowsMenuItem_Click(ByVal c As Object, ByVal e As System.EventArgs) Handles ClearRowsMenuItem.Click
        ClearRowsItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal c As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal c As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.MainGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal c As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.MainGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal c As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.MainGridView.AddNewRow()
    End Sub

#End Region

#Region "PANOPANO"


    Private Sub MainGridView_InitNewRow(ByVal c As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainGridView.InitNewRow
        Try
            ' Writes 1 into Id_Aktiva of the focused row when a new row is initialised, so a new
            ' row starts with that column already filled.
            Me.MainGridView.SetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns("Id_Aktiva"), 1)
        Catch
        End Try

    End Sub

    Private Sub btnTambahExcell()
        Try
            ' Pasting is refused while the focused row has no Id_Aktiva value.
            If Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns("Id_Aktiva")) Is DBNull.Value Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Anda harus memilih salah satu Id terlebih dahulu"), 10000)
                Exit Sub
            End If
            With Me.MainGridView
                ' The open edit is committed before new rows are added, so it is not lost when
                ' focus moves.
                .CloseEditor()
                .UpdateCurrentRow()

                Dim i As Integer
                Dim dtExcell As New List(Of String)
                ' Reads the stored string list; each entry becomes one new row, e.g. a list of
                ' three values adds three rows with Id_Aktiva 1, Id_Sub_Aktiva set to each value
                ' and Kode empty.
                dtExcell = DataAccess.ReadStringList("excelListToPaste")

                ' BeginUpdate and EndUpdate suppress repainting until all rows are added; the loop
                ' runs zero times for an empty list.
                .BeginUpdate()
                For i = 0 To dtExcell.Count - 1
                    .AddNewRow()
                    .SetRowCellValue(.FocusedRowHandle, .Columns("Id_Aktiva"), 1)
                    .SetRowCellValue(.FocusedRowHandle, .Columns("Id_Sub_Aktiva"), dtExcell.Item(i))
                    .SetRowCellValue(.FocusedRowHandle, .Columns("Kode"), String.Empty)
                    .UpdateCurrentRow()
                Next
                .EndUpdate()

            End With
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MainGridView_ShownEditor(ByVal c As Object, ByVal e As System.EventArgs) Handles MainGridView.ShownEditor
        Try
            ' An Integer column Tag caps the editor's text length at its absolute value, e.g. a
            ' Tag of -20 or 20 gives a MaxLength of 20; other tags and non-text editors are left
            ' unchanged.
            If TypeOf Me.MainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(Me.MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = Math.Abs(Me.MainGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hitung panjang karakter gagal: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RecordGridForm18_KeyDown(ByVal c As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F5, F6 and F7 call the add, commit and delete handlers, so they follow the same
        ' confirmation and validation rules as the toolbar.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            CommitRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            ClearRowsItem_ItemClick(Nothing, Nothing)
        End If
    End Sub


    Private Sub PasteRowsMenuItem_Click(ByVal c As Object, ByVal e As System.EventArgs) Handles PasteRowsMenuItem.Click
        ' Runs the paste routine above, which takes its rows from the stored list rather than from
        ' the clipboard.
        Me.btnTambahExcell()
    End Sub
#End Region

End Class
