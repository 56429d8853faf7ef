' Shows one database table in an editable grid where the user can add, delete and save rows. On
' load, the table schema is fetched into Fungsi, column captions are set, PerintahSql is built,
' and createGrid binds a fresh DataTable. Rows deleted with the Delete key are tracked in
' StatusSimpan, and Language writes those deletions and edited rows through
' GridHelper.SaveModifiedGridRows. FormClosing checks the same pending state to offer a save, and
' datasaved tells FormClosed whether the owner lookup and repository must be reloaded.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm
    Private lookupInduk As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for the schema lookup, the query, saving and the scalar query run on close.
    ''' </summary>
    Private NamaTabel As String = CallerVerifier.GetString2(-1144281412)
    ''' <summary>
    ''' Schema returned by GetTableSchema at load. A Nothing Fields list aborts the form, and the
    ''' object is passed to both the layout and save helpers.
    ''' </summary>
    Private Fungsi As ProcessingState.ColumnLists = Nothing
    Private tfview As New List(Of String)
    Private NmForm As String
    Private kunci As String
    Private Keterangan As String
    Private KdKriteria As String
    Private GrupKriteria As String
    Private TabelUtama As String
    Private PerintahSql As String
    Private Kriteria As String
    Private UnKriteria As String
    Private tfnilai As New List(Of String)
    Private tftotal As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed with the Delete key. createGrid clears it on each reload, and the
    ''' pending-change check and the save both read it.
    ''' </summary>
    Private StatusSimpan As New List(Of String)
    Private tfposisi As New List(Of String)
    Private nm_col As New List(Of String)
    Private riJenis As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count taken right after the first load. FormClosed compares the current count against it
    ''' to detect added rows.
    ''' </summary>
    Private jumlahBaris As Integer = 0
    Private datasaved As Boolean = False
    Private daftarLain As New List(Of String)
    ''' <summary>
    ''' Set when the feature check fails, so FormClosing closes without asking about unsaved data.
    ''' </summary>
    Private dibatalkan As Boolean = False
    Private riTeks As RepositoryItemTextEdit

    ''' <summary>
    ''' Stores the key column, the initial row key to focus, the owner lookup and repository to
    ''' refresh later, and sets the visibility of the find panel and auto-filter bar items from
    ''' NonAktifkan and show.
    ''' </summary>
    Public Sub New(Optional ByVal _Kunci As String = "Id", Optional ByVal judul As String = "", Optional ByVal _Keterangan As String = "", Optional ByVal _GrupKriteria As String = "-1", Optional ByVal NonAktifkan As Boolean = True, Optional ByVal show As Boolean = True, Optional ByVal SaveZero As Boolean = True, Optional ByVal Masterlookup As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal ripluih As RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()
        kunci = _Kunci
        If judul.Length > 0 Then Me.Text = judul
        lookupInduk = Masterlookup
        riJenis = ripluih
        GrupKriteria = _GrupKriteria
        Keterangan = _Keterangan

        If NonAktifkan Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If show Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Runs after closing. The bounds are always stored, but the owner controls are touched only if
    ''' a save succeeded during the session.
    ''' </summary>
    Private Sub RecordGridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If datasaved Then
            If lookupInduk IsNot Nothing Then
                GridHelper.RefreshLookUpValue(lookupInduk)
                ' If the lookup's value no longer validates and the grid gained rows since load
                ' (for example 6 now against 5 at load), the lookup gets the integer from a scalar
                ' query built from the key column and table name.
                If Not GridHelper.ValidateLookUpEdit(lookupInduk, String.Empty, False, False) And DataView.DataRowCount > jumlahBaris Then lookupInduk.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & kunci & CallerVerifier.GetString2(-1144201438) & NamaTabel)
            End If
            ' Rebuilds the shared repository lookup so it reflects the saved rows.
            If riJenis IsNot Nothing Then GridHelper.InitLookUpRepository(riJenis)
        End If
    End Sub

    Private Sub RecordGridForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If dibatalkan Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(DataView, StatusSimpan) Then
                ' Yes saves first, No closes and discards the changes, and Cancel keeps the form
                ' open. The default button is No.
                Dim jawab As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If jawab = DialogResult.Yes Then
                    ' CloseEditor commits the cell being edited, and UpdateCurrentRow runs row
                    ' validation. If validation fails, the close is cancelled so the user can
                    ' correct the row.
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow() Then
                        ' Saves without reloading, since the form is closing. If changes are still
                        ' pending afterwards, the save did not complete and closing is cancelled.
                        Language(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataView, StatusSimpan) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf jawab = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first column, sets fixed widths and tooltips, and makes the Id and name columns
    ''' read-only. An exception on any column silently skips the settings after it.
    ''' </summary>
    Private Sub AturKolomGrid(ByVal view As GridView)
        Try
            DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DataView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 80
            DataView.Columns(CallerVerifier.GetString2(-1144246894)).Width = 280
            DataView.Columns(CallerVerifier.GetString2(-1144904570)).Width = 100
            DataView.Columns(CallerVerifier.GetString2(-1144904597)).Width = 80
            DataView.Columns(CallerVerifier.GetString2(-1144904579)).Width = 80
            DataView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            DataView.Columns(CallerVerifier.GetString2(-1144246894)).OptionsColumn.AllowEdit = False
            DataView.Columns(CallerVerifier.GetString2(-1144904570)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904627))
            DataView.Columns(CallerVerifier.GetString2(-1144904597)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904300))
            DataView.Columns(CallerVerifier.GetString2(-1144904579)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904053))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Language1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature gate. When it fails, the user is told, dibatalkan is set and the form is
            ' asked to close.
            If MainMenuHelper.IsFeatureAllowed(155, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Untuk menggunakan fasilitas ini, Anda diwajibkan upgrade ke versi ") & CStr(155) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                dibatalkan = True
                Me.Close()
            End If

            ' Restores the bounds stored by SaveFormBounds in FormClosed, with 790 and 700 passed
            ' as the fallback values.
            FormLauncher.RestoreFormBounds(Me, 790, 700)

            Fungsi = DataAccess2.GetTableSchema(NamaTabel)
            If Fungsi.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Data tidak ditemukan"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Captions are written into Fungsi before ApplyColumnLayout reads them to build the
            ' visible columns.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), "Id", Fungsi)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144246894), "Nama Kriteria", Fungsi)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904570), "Tipe Kriteria", Fungsi)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904597), "Tolok Ukur", Fungsi)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904579), "Bobot", Fungsi)

            ' Both criteria are reset to empty before being joined with TabelUtama into
            ' PerintahSql. createGrid and every refresh run this query.
            TabelUtama = CallerVerifier.GetString2(-1144903831) & NamaTabel
            Kriteria = String.Empty
            UnKriteria = String.Empty
            PerintahSql = DataAccess.JoinNonEmpty(TabelUtama, Kriteria, UnKriteria)

            createGrid()
            ' Baseline row count, taken before any user edits, for the added-row check in
            ' FormClosed.
            jumlahBaris = DataView.DataRowCount
            GridHelper.ApplyColumnLayout(DataView, Fungsi, tfview)

            ' These lists are sized from tfview, which ApplyColumnLayout fills, so they must be
            ' created after that call.
            tfnilai = DataAccess.CreateBlankStrings(tfview.Count)
            tftotal = DataAccess.CreateBlankStrings(tfview.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Applies the initial checked state of both bar items to the view, because their
            ' CheckedChanged handlers run only when the state changes.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            AturKolomGrid(DataView)
            dxGrid.ForceInitialize()

            ' "-1" is the constructor default and means no row is focused. Any other value focuses
            ' the row whose key column equals it.
            If GrupKriteria = "-1" Then
            Else
                GridHelper.FocusRowByValue(DataView, GrupKriteria, kunci)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' fails.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub createGrid()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Pending deletion keys are dropped because the reload replaces the rows they referred
            ' to.
            StatusSimpan.Clear()

            dxGrid.DataSource = DataAccess2.FillDataTable(PerintahSql, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            ' Closing the wait form in Finally keeps it from staying open when the query fails.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The focused row handle is a position, so after the reload the same index is focused
            ' again, which may be a different record if rows moved.
            Dim Baris As Integer = DataView.FocusedRowHandle
            createGrid()

            DataView.FocusedRowHandle = Baris
            DataView.MakeRowVisible(DataView.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()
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
        ' The row is saved only when the focused row passes validation after its editor is
        ' committed.
        If DataView.UpdateCurrentRow() Then Language(True)
    End Sub

    ''' <summary>
    ''' Saves edited rows and pending deletions. The Save item is disabled during the write and
    ''' re-enabled in Finally. With change True the grid is reloaded after a successful save, while
    ''' the closing path passes False.
    ''' </summary>
    Private Sub Language(ByVal change As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, DataView, NamaTabel, TabelUtama, kunci, Fungsi, tfview, tfnilai, StatusSimpan, Nothing, Nothing, False) Then
                datasaved = True
                If change Then
                    RefreshItem_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's built-in message for an invalid row, so the focus stays on that
        ' row for correction.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim tx3 As GridView = CType(sender, GridView)
            ' The Id and name columns must both be filled before a row is accepted.
            GridHelper.ValidateColumnNotEmpty(tx3, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(tx3, CallerVerifier.GetString2(-1144246894), e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dxGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dxGrid.KeyDown
        ' Delete asks for confirmation, with No as the default. On Yes, the selected rows' keys
        ' are gathered into StatusSimpan and the rows are removed from the view, to be written on
        ' the next save.
        If e.KeyCode = Keys.Delete Then
            Dim pesan As String = TranslationModule.Translate("Anda yakin akan menghapus data terpilih ?")
            If XtraMessageBox.Show(pesan, TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, StatusSimpan, kunci)
        End If
    End Sub

    Private Sub ContextDetailMenuItem_Click(sender As Object, e As EventArgs) Handles ContextDetailMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextSelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub
    Private Sub ContextClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub
    ''' <summary>
    ''' F5 adds a new row and F6 saves, reusing the bar item handlers.
    ''' </summary>
    Private Sub RecordGridForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub DataView_DoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick
        ' Opens the detail form only when the focused row has a value in the hidden first column.
        ' Rows with Nothing or DBNull there are skipped.
        If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns.Item(CallerVerifier.GetString2(-1144101327))) Is Nothing OrElse DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns.Item(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
        Else
            ' The detail form receives that value as an integer, together with the grid and view.
            ' It is added as an owned form so it stays with this window.
            Dim Form As New ConfigurationForm3(False, 0, CallerVerifier.GetString2(-1144101327), CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns.Item(CallerVerifier.GetString2(-1144101327)))), dxGrid, DataView, String.Empty)
            AddOwnedForm(Form)
            Form.Show()
        End If
    End Sub
    Private Sub ContextOpenMenuItem_Click(sender As Object, e As EventArgs) Handles ContextOpenMenuItem.Click
        DataView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            ' For the two lookup columns, the popup columns are built, the first one is hidden,
            ' and the popup is resized to fit. Any failure is shown as an alert for 10 seconds.
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144405611) Or (view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144405709) AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit) Then
                Dim editor As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        Try
            ' For a column whose Tag is an Integer, the text editor's MaxLength is set from a
            ' public static Math method, called by name through reflection with the Tag as its
            ' only argument. The result is converted with CInt.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                Dim props As RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                props.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {DataView.FocusedColumn.Tag}))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
