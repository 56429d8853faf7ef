' Edits the rows of one table, whose name is held in grtb, that belong to a single record id, in a
' DevExpress grid with add, delete, commit, reload, print preview and attachment commands. Load
' reads the table schema, builds the select text from the record id and fills the grid. Edits stay
' in the grid and deletions are queued in degisen until a commit passes both to
' GridHelper.SaveModifiedGridRows. A successful save sets guncelleme, which on close refreshes the
' caller's lookup editor and, when rows were added, points it at the newest key.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordGridForm4

    ''' <summary>
    ''' Caller's lookup editor, Nothing when none was passed; it is touched only in FormClosed.
    ''' </summary>
    Dim lupe As LookUpEdit
    ''' <summary>
    ''' Table name used for the schema read, the query label and the max-key query on close.
    ''' </summary>
    Dim grtb As String = "İstek listesi"
    ''' <summary>
    ''' Schema from GetTableSchema; a Nothing Fields member makes Load close the form.
    ''' </summary>
    Dim oed As ProcessingState.ColumnLists = Nothing
    Dim liste As New List(Of String)
    ''' <summary>
    ''' dbadi is the key column (default "Id"), dfl the key value to focus ("-1" means none), and
    ''' sorguf the query text built in Load.
    ''' </summary>
    Private dbadi, dfl, kons, sorguf, srcIds, srcRows As String
    Dim listem As New List(Of String)
    Dim listemk As New List(Of String)
    ''' <summary>
    ''' Keys of rows queued for deletion, filled by CollectAndDeleteSelectedRows and handed to the
    ''' save.
    ''' </summary>
    Dim degisen As New List(Of String)
    ''' <summary>
    ''' Row count right after the first load; a count of 7 at close against 5 here means rows were
    ''' added.
    ''' </summary>
    Dim kayit As Integer = 0
    ''' <summary>
    ''' Set only by a successful save; without it FormClosed leaves the lookup alone.
    ''' </summary>
    Dim guncelleme As Boolean = False
    ''' <summary>
    ''' Record id that scopes the query and is written into DövizCinsId of each new row.
    ''' </summary>
    Dim pkno As Integer

    ''' <summary>
    ''' Only stores options for Load. Visibility decides whether the find panel and auto-filter
    ''' toggles are offered at all; their checked state is applied in Load.
    ''' </summary>
    Public Sub New(recordId As Integer, Optional columnName As String = "Id", Optional title As String = "", Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional reserved As Boolean = True, Optional lookup As LookUpEdit = Nothing)

        InitializeComponent()
        dbadi = columnName
        pkno = recordId
        If title.Length > 0 Then Me.Text = title
        lupe = lookup
        dfl = focusValue
        If showFindPanel = True Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never 'üst alan paneli gösterir/gizler
        If showAutoFilter = True Then AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never 'otomatik filtre gösteri/gizleme

    End Sub

    ''' <summary>
    ''' Saves window bounds; the lookup is refreshed only when a save succeeded and a lookup was
    ''' passed.
    ''' </summary>
    Private Sub Fradd_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)

        If guncelleme Then
            If Not lupe Is Nothing Then
                GridHelper.RefreshLookUpValue(lupe)
                ' When the lookup's value fails validation and rows were added since load, it
                ' takes the highest dbadi value in the table as the newest row.
                If GridHelper.ValidateLookUpEdit(lupe, String.Empty, False, False) = False And RecordView.DataRowCount > kayit Then lupe.EditValue = DataAccess2.ExecuteScalarInt("select max(" + dbadi + ") from " + grtb)

            End If


        End If


    End Sub

    Private Sub Fradd_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception here is swallowed and the close goes ahead unless e.Cancel was already
        ' set.
        Try
            If GridHelper.HasPendingChangesOrDeletions(RecordView, degisen) Then

                ' The default button is No, so pressing Enter closes without saving.
                Dim rsl = XtraMessageBox.Show(TranslationModule.Translate("Change(s) has/have been done, save them."), TranslationModule.Translate("Notice"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If rsl = DialogResult.Yes Then
                    RecordView.CloseEditor()
                    ' The save runs only if the current row passes validation. Closing is
                    ' cancelled when the row is invalid or the save does not succeed.
                    If RecordView.UpdateCurrentRow() Then
                        ' False skips the reload, since the form is about to close.
                        Call Fradd_FormClosed(False)
                        ' Changes still pending after the save mean it did not complete, so the
                        ' form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(RecordView, degisen) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf rsl = DialogResult.Cancel Then
                    ' Cancel keeps the form open; No falls through and closes, discarding edits.
                    e.Cancel = True
                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub ConfigureColumns(view As GridView)
        Try

            ' A misspelled column name makes Columns return Nothing; the resulting exception is
            ' shown as an alert.
            RecordView.Columns("HesapNo").Visible = False
            ' DövizCinsId is hidden but still filled for new rows by InitNewRow.
            RecordView.Columns("DövizCinsId").Visible = False
            RecordView.Columns("Tutar").Width = 130
            RecordView.Columns("Açıklama").Width = 100
            RecordView.Columns("Ekler").Width = 300

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub Fradd_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Order matters: oed must exist before the layout calls, and the grid must be filled
            ' before kayit is taken and ApplyColumnLayout runs.
            Call FormLauncher.RestoreFormBounds(Me, 690, 600)


            oed = DataAccess2.GetTableSchema(grtb)

            If oed.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("This record does not exist in the db!"), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Registers editor types for three columns in oed, which ApplyColumnLayout reads
            ' later.
            GridHelper.SetColumnLayoutValue("Tutar", "Numeric", oed)
            GridHelper.SetColumnLayoutValue("Ekler", "Text", oed)
            GridHelper.SetColumnLayoutValue("Açıklama", "Text", oed)

            kons = "Transaction Module: " + grtb
            srcIds = "SpecKeys: " + CStr(pkno) + "(101)"
            srcRows = "HesapNo"
            ' The joined text is the query FillDataTable runs.
            sorguf = DataAccess.JoinNonEmpty(kons, srcIds, srcRows)

            LoadRecordGrid()

            kayit = RecordView.DataRowCount

            ' ApplyColumnLayout fills liste with the column list the save uses; listem and listemk
            ' get one blank entry per column, so they must follow it.
            GridHelper.ApplyColumnLayout(RecordView, oed, liste)
            listem = DataAccess.CreateBlankStrings(liste.Count)
            listemk = DataAccess.CreateBlankStrings(liste.Count)

            RecordView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers directly applies the bar items' current checked state to
            ' the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ConfigureColumns(RecordView)

            ' ForceInitialize makes the rows available before FocusRowByValue searches dbadi for
            ' dfl.
            RecordGrid.ForceInitialize()
            If dfl <> "-1" Then GridHelper.FocusRowByValue(RecordView, dfl, dbadi)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even after a load error or an early
            ' close.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' A successful reload clears degisen, so deletions not yet saved are no longer tracked. Load
    ''' errors are swallowed, and the splash form is always closed.
    ''' </summary>
    Private Sub LoadRecordGrid()
        Try
            ' The wait form is shown modally over this form while the query runs.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(sorguf, "SELECT")
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            RecordGrid.DataSource = table
            degisen.Clear()

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Replacing the data source also drops unsaved cell edits.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        'grid control1 de verileri yükler
        Call LoadRecordGrid()
    End Sub

    ''' <summary>
    ''' Asks to delete the selected rows. Yes queues them in degisen keyed by dbadi, and the save
    ''' later receives that list.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            Dim answer = XtraMessageBox.Show(TranslationModule.Translate("Are you sure you want to delete selected rows?"), TranslationModule.Translate("Sure?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then GridHelper.CollectAndDeleteSelectedRows(RecordView, degisen, dbadi)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the preview and print items open the print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PreviewItem.ItemClick, PrintItem.ItemClick
        RecordView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged 'üst alan gösterir/gizler
        If FindPanelItem.Checked = True Then
            RecordView.OptionsFind.AllowFindPanel = True
            ' AlwaysVisible keeps the panel shown while the toggle is on; turning the toggle off
            ' disables the panel entirely.
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()

        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()

        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        'hızlı süzme satırı gösterir/gizler
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    Private Sub CommitItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CommitItem.ItemClick
        ' CloseEditor pushes the open cell value into the row first. UpdateCurrentRow runs
        ' ValidateRow, and only a valid row leads to a save followed by a reload.
        RecordView.CloseEditor()
        If RecordView.UpdateCurrentRow() Then Fradd_FormClosed(True)

    End Sub


    ''' <summary>
    ''' guncelle picks whether a successful save reloads: True from commit, False from closing.
    ''' </summary>
    Private Sub Fradd_FormClosed(guncelle As Boolean)

        Try
            ' Disabled during the save so a second commit cannot start. Finally re-enables it even
            ' if the save throws.
            CommitItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordView, grtb, kons, dbadi, oed, liste, listem, degisen, Nothing, Nothing, False) Then
                guncelleme = True
                If guncelle Then LoadRecordGrid()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            CommitItem.Enabled = True
        End Try
    End Sub


    Private Sub RecordView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordView.InvalidRowException
        ' Suppresses the grid's own error dialog for an invalid row; UpdateCurrentRow still
        ' returns False.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub


    Private Sub RecordView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordView.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)
            ' e is passed so the helper can mark the row invalid; both Tutar and Ekler are
            ' checked.
            GridHelper.ValidateColumnNotEmpty(View, "Tutar", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Ekler", e, True)

        Catch
        End Try
    End Sub


    Private Sub RecordGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles RecordGrid.KeyDown

        ' The Delete key uses the same confirmation and queueing as the delete bar item.
        If e.KeyCode = Keys.Delete Then
            Dim answer = XtraMessageBox.Show(TranslationModule.Translate("Are you sure you want to delete selected rows?"), TranslationModule.Translate("Sure?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(RecordView, degisen, dbadi)
            End If
        End If

    End Sub

    Private Sub CommitMenuItem_Click(sender As Object, e As EventArgs) Handles CommitMenuItem.Click
        CommitItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteRowsMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteRowsMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        RecordView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        RecordView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        RecordView.AddNewRow()
    End Sub

    Private Sub RecordView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles RecordView.InitNewRow
        ' New rows get pkno, so saved rows belong to the record the form was opened for.
        RecordView.SetRowCellValue(e.RowHandle, RecordView.Columns("DövizCinsId"), pkno)
    End Sub

    Private Sub Fradd_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F5 adds a row, F6 commits and F7 deletes the selected rows.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            CommitItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' Picks an attachment file for the focused row's Ekler cell. Browsing starts from the current
    ''' value and from the folder this form last used, stored in SettingsKey under the form name
    ''' plus "seciliDosyaYeri".
    ''' </summary>
    Private Sub OpenFolderItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenFolderItem.ItemClick
        Try
            Dim cdl As String
            Dim basl As String = String.Empty
            If RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns("Ekler")) IsNot DBNull.Value Then basl = RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns("Ekler"))
            cdl = DataAccess.SettingsKey.GetValue(Me.Name + "seciliDosyaYeri", String.Empty)
            RecordView.SetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns("Ekler"), AppHelper.BrowseForExistingFile(basl, False, cdl))
            cdl = RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns("Ekler"))
            ' Only a non-empty choice updates the remembered folder, so C:\Docs\a.pdf stores
            ' C:\Docs.
            If cdl.Length > 0 Then
                cdl = System.IO.Path.GetDirectoryName(cdl)
                DataAccess.SettingsKey.SetValue(Me.Name + "seciliDosyaYeri", cdl, Microsoft.Win32.RegistryValueKind.String)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenFolderMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFolderMenuItem.Click
        OpenFolderItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub OpenFileMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileMenuItem.Click
        Try
            ' Process.Start lets the shell open the path with its associated program; failures are
            ' ignored.
            If Not RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns("Ekler")) Is DBNull.Value Then
                Diagnostics.Process.Start(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns("Ekler")))
            End If

        Catch

        End Try
    End Sub

    Private Sub OpenFileItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenFileItem.ItemClick
        OpenFileMenuItem_Click(Nothing, Nothing)
    End Sub
End Class
