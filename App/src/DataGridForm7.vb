' An editable DevExpress grid of Supplier rows. The constructor stores the key column name,
' caption, row value to focus, department filter and optional caller lookup controls, and sets
' toolbar visibility. Load checks feature access, reads the table schema, fills the grid through
' ClearGrid, lays out columns and lookup editors, then focuses the requested row. Edits stay in
' the grid and deleted keys gather in ListKodeHapus until SimpanData passes both to
' GridHelper.SaveModifiedGridRows. Closing offers to save pending work, and once closed the form
' saves its bounds and refreshes the caller's lookups.
Imports DevExpress.XtraEditors, DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Public NotInheritable Class DataGridForm7
    Inherits XtraForm

    ''' <summary>
    ''' Caller's lookup editor, refreshed in FormClosed so it shows supplier edits made here;
    ''' Nothing when the form is opened on its own.
    ''' </summary>
    Private sourceListBox As LookUpEdit
    Private strTableKey As String = "Supplier"
    ''' <summary>
    ''' Schema loaded in Load and passed to layout and save; the form closes if its Fields is
    ''' Nothing.
    ''' </summary>
    Private rowModel As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes filterText and filterColVis.
    ''' </summary>
    Private listColumn As List(Of String) = New List(Of String)
    Private strSelect As String
    ''' <summary>
    ''' Name of the key column (constructor key, default "Id"), used to focus, collect deletions and
    ''' save.
    ''' </summary>
    Private strRefKey As String
    Private strLayout As String = "DataGridForm7"
    ''' <summary>
    ''' Key value of the row to focus after loading, from the constructor's refkey (default "-1");
    ''' an empty string skips focusing.
    ''' </summary>
    Private tabel As String
    Private strFrom As String
    Private strQuery As String
    ''' <summary>
    ''' Set only when Departemen is above zero; otherwise it stays Nothing.
    ''' </summary>
    Private strWhere As String
    Private strSort As String
    Private filterText As List(Of String) = New List(Of String)
    Private filterColVis As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved; ClearGrid empties it, so reloading drops
    ''' queued deletions.
    ''' </summary>
    Private ListKodeHapus As List(Of String) = New List(Of String)
    ''' <summary>
    ''' The two lookup editors list the same suppliers, one labelled and sorted by code and one by
    ''' name; ResetGrid binds both.
    ''' </summary>
    Private repositoryItemLookUpEditKode As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private repositoryItemLookUpEditNama As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepositoryItemLookUpEdit_SupplierTujuan As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when access is denied so FormClosing skips the unsaved-data prompt.
    ''' </summary>
    Private closeForm As Boolean = False
    ''' <summary>
    ''' Department filter: above zero it adds an Id condition to strWhere and prefills Sup_Kode on
    ''' new rows.
    ''' </summary>
    Private Departemen As Integer

    ''' <summary>
    ''' The key argument becomes strRefKey and refkey becomes tabel. ts and tt only set toolbar item
    ''' visibility; Load applies their checked state by calling the CheckedChanged handlers.
    ''' </summary>
    Public Sub New(Optional ByVal key As String = "Id",
                  Optional ByVal caption As String = "",
                  Optional ByVal refkey As String = "-1",
                  Optional ByVal ts As Boolean = True,
                  Optional ByVal tt As Boolean = True,
                  Optional ByVal tp As Boolean = True,
                  Optional listBox As LookUpEdit = Nothing,
                  Optional listBoxRepository As RepositoryItemLookUpEdit = Nothing,
                  Optional dept As Integer = 0)

        InitializeComponent()
        strRefKey = key

        ' An empty caption keeps the designer's title.
        If caption.Length > 0 Then
            Me.Text = caption
        End If

        Departemen = dept
        sourceListBox = listBox
        RepositoryItemLookUpEdit_SupplierTujuan = listBoxRepository
        tabel = refkey

        If ts Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If tt Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub DataGridForm7_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)

        ' Caller controls are refreshed after the form closes so their lists reflect rows added,
        ' changed or deleted here.
        If sourceListBox IsNot Nothing Then
            GridHelper.RefreshLookUpValue(sourceListBox)
        End If

        If RepositoryItemLookUpEdit_SupplierTujuan IsNot Nothing Then
            GridHelper.InitLookUpRepository(RepositoryItemLookUpEdit_SupplierTujuan)
        End If

    End Sub

    Private Sub DataGridForm7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Access was denied in Load, so there is nothing to save.
            If closeForm Then Exit Sub

            If GridHelper.HasPendingChangesOrDeletions(MainGridView, ListKodeHapus) Then
                Dim msg = XtraMessageBox.Show(TranslationModule.Translate("Data tidak disimpan." & vbCrLf & vbCrLf & "Simpan Data?"),
                                              TranslationModule.Translate("Peringatan"),
                                              MessageBoxButtons.YesNoCancel,
                                              MessageBoxIcon.Question,
                                              MessageBoxDefaultButton.Button2)

                ' The default button is No. Yes commits the open cell editor and then the row. If
                ' row validation fails, nothing is saved. A failed save keeps the form open.
                If msg = Windows.Forms.DialogResult.Yes Then
                    MainGridView.CloseEditor()
                    If MainGridView.UpdateCurrentRow() Then
                        SimpanData(False)
                        If GridHelper.HasPendingChangesOrDeletions(MainGridView, ListKodeHapus) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf msg = Windows.Forms.DialogResult.Cancel Then
                    ' Cancel keeps the form open; No falls through and the form closes without
                    ' saving.
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ResetGrid()

        Try
            ' The SQL text is kept in Tag and passed on to the binding helper; the name editor's
            ' query differs only in its label column and sort order.
            repositoryItemLookUpEditKode.Tag = "SELECT Sup_Kode, Sup_Nama FROM " & DataAccess.FormatLabelText("Supplier", "Sup_Kode", False) & " ORDER BY Sup_Kode"
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEditKode, CStr(repositoryItemLookUpEditKode.Tag),
                  "Sup_Kode", "Sup_Nama", "Sup_Kode", False, 14)

            ' Each editor is registered with the grid before a column uses it. A missing column
            ' throws into the Catch, leaving later editors unbound.
            DataGrid.RepositoryItems.Add(repositoryItemLookUpEditKode)
            MainGridView.Columns("Sup_Kode").ColumnEdit = repositoryItemLookUpEditKode

            repositoryItemLookUpEditNama.Tag = "SELECT Sup_Kode, Sup_Nama FROM " & DataAccess.FormatLabelText("Supplier", "Sup_Nama", False) & " ORDER BY Sup_Nama"
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEditNama, CStr(repositoryItemLookUpEditNama.Tag),
                  "Sup_Kode", "Sup_Nama", "Sup_Nama", False, 14)

            DataGrid.RepositoryItems.Add(repositoryItemLookUpEditNama)
            MainGridView.Columns("Sup_Nama").ColumnEdit = repositoryItemLookUpEditNama
        Catch ex As Exception
            'Do Nothing
        End Try

    End Sub

    Private Sub ApplyGridLayout(gt As GridView)
        Try
            ' Restores column widths saved under the strLayout key.
            GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, strLayout, False, False)
        Catch ex As Exception
            'Do Nothing
        End Try
    End Sub

    Private Sub DataGridForm7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' On denial the splash screen closes first so the message is not hidden behind it, and
            ' closeForm is set before Close so FormClosing does not prompt.
            If Not MainMenuHelper.IsFeatureAllowed(237, "Supplier") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Anda tidak memiliki izin untuk melihat posisi ini ") + CStr(237) + " - Tabel : " + AppHelper.AppInfo, TranslationModule.Translate("Informasi"), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                closeForm = True
                Me.Close()
            End If

            '''''''''''''''''
            ' Form Property

            FormLauncher.RestoreFormBounds(Me, 630, 700)

            rowModel = DataAccess2.GetTableSchema(strTableKey)

            If rowModel.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Pengaturan dan definisi data posisi ini tidak tersedia. Hubungi Administrator."),
                                    TranslationModule.Translate("Informasi"),
                                    Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Captions go into the schema before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue("Sup_Kode", "Kode Supplier", rowModel)
            GridHelper.SetColumnLayoutValue("Sup_Nama", "Nama Supplier", rowModel)

            strFrom = "Supplier"
            ' For example, Departemen = 5 gives strWhere " and Id = 5".
            If Departemen > 0 Then
                strWhere = " and Id = " & Departemen
            End If

            strQuery = DataAccess.JoinNonEmpty(strFrom, strWhere, strSort)

            ClearGrid()

            ' fill grid view
            GridHelper.ApplyColumnLayout(MainGridView, rowModel, listColumn)

            ' The first column from the layout is hidden from the user.
            MainGridView.Columns(0).Visible = False

            ' One blank entry per column, so both lists line up with listColumn by index.
            filterText = DataAccess.CreateBlankStrings(listColumn.Count)
            filterColVis = DataAccess.CreateBlankStrings(listColumn.Count)

            MainGridView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers with Nothing applies the toolbar toggles' current checked state
            ' to the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' Runs after ApplyColumnLayout because it looks up the Sup_Kode and Sup_Nama columns,
            ' which must exist by then.
            ResetGrid()
            ApplyGridLayout(MainGridView)
            DataGrid.ForceInitialize()

            If tabel <> "" Then
                GridHelper.FocusRowByValue(MainGridView, tabel, strRefKey)
            End If

        Catch ex As Exception
            ' Any load failure is shown as a timed alert, and the form is still translated in
            ' Finally.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the data source outright, so any unsaved edits and queued deletions are dropped.
    ''' The wait form closes in Finally even if the fill fails.
    ''' </summary>
    Private Sub ClearGrid()

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ListKodeHapus.Clear()

            DataGrid.DataSource = DataAccess2.FillDataTable(strFrom, "0")

        Catch ex As Exception
            'Do Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        ' Reload does not ask first, so pending work is lost.
        ClearGrid()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            ' The default button is No, so only an explicit Yes removes rows.
            Dim msg = XtraMessageBox.Show(TranslationModule.Translate("Batal hapus data?"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If msg = Windows.Forms.DialogResult.Yes Then

                ' The selected rows' keys are collected into ListKodeHapus, which the
                ' pending-changes check and SimpanData read, so deletions reach the table only on
                ' save.
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, ListKodeHapus, strRefKey)

            End If
        Catch ex As Exception
            'Do Nothing
        End Try

    End Sub

    'Print Preview
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        ' Print and Print Preview both open the preview.
        MainGridView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible change together so the panel stays shown or stays
        ' hidden.
        If FindPanelItem.Checked = True Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else : MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the cell being typed into. UpdateCurrentRow then runs ValidateRow,
        ' and a rejected row stops the save.
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() Then
            SimpanData(True)
        End If
    End Sub

    Private Sub SimpanData(refresh As Boolean)
        Try
            ' Exceptions are swallowed here. FormClosing detects a failed save by checking again
            ' for pending changes.
            GridHelper.SaveModifiedGridRows(Me, MainGridView, strTableKey, strFrom, strRefKey, rowModel, listColumn, filterText, ListKodeHapus, Nothing, Nothing, False)
        Catch ex As Exception
            'Do Nothing
        End Try
    End Sub

    Private Sub MainGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        ' For example, Departemen = 3 puts 3 into Sup_Kode of each new row.
        If Departemen > 0 Then
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("Sup_Kode"), Departemen)
        End If
    End Sub

    Private Sub MainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' Suppresses the grid's own error dialog; the invalid row stays focused so the user can
        ' correct it.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Both code and name are required before a row is accepted.
            GridHelper.ValidateColumnNotEmpty(view, "Sup_Kode", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Sup_Nama", e, True)
        Catch ex As Exception
            'Do Nothing
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key follows the same confirm-and-queue path as the Delete toolbar item.
        If e.KeyCode = Keys.Delete Then
            Dim msg = XtraMessageBox.Show(TranslationModule.Translate("Batal hapus data?"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If msg = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, ListKodeHapus, strRefKey)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub

    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor

        Try
            ' An integer column Tag caps text input length. The absolute value is used, so a Tag
            ' of -20 allows 20 characters.
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer AndAlso
                TypeOf MainGridView.ActiveEditor Is TextEdit Then

                Dim mte As RepositoryItemTextEdit = CType(MainGridView.ActiveEditor, TextEdit).Properties
                mte.MaxLength = Math.Abs(MainGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terdapat kesalahan: " + ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainGridView.AddNewRow()
    End Sub

    Private Sub DataGridForm7_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each reusing the matching toolbar handler.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

End Class
