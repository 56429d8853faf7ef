' A form that loads one table's rows into an editable DevExpress grid, where the user can add,
' delete, save, search, filter and print them, and which can hand a newly saved row back to the
' form that opened it. Form1_Load checks a feature permission and reads the table schema into
' Transfer. It then builds the query into kaynaklar, fills the grid through veriGetir and maps the
' grid columns into kolonlar before any other column setup runs. Saving goes through kaydet, which
' passes the schema, kolonlar, PID and the degisen list that the delete helper also fills. On
' close, formKapandimi and satirAdedi decide whether the caller's lookup editors are refreshed and
' given a value.
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Class RecordGridForm2
    ''' <summary>
    ''' Key for this screen's table: it is passed to GetTableSchema, appended to the load query,
    ''' passed to the save helper and used in the scalar query run on close.
    ''' </summary>
    Dim ekranID As String = CallerVerifier.GetString2(-1144726482)
    ''' <summary>
    ''' Schema returned by GetTableSchema; Form1_Load stops the form when its Fields is Nothing, and
    ''' SetColumnLayoutValue writes per-column settings into it before ApplyColumnLayout reads them.
    ''' </summary>
    Dim Transfer As New ProcessingState.ColumnLists
    Dim kolonlar As New List(Of String)
    ''' <summary>
    ''' query is the base select plus ekranID, and kaynaklar is the combined text FillDataTable
    ''' receives. EditKoyutle holds the constructor's kisit value, which picks the row to focus
    ''' after loading.
    ''' </summary>
    Dim query, kaynaklar, kisitlar, hid, ekranAdi, EditKoyutle, prmid As String
    Dim PID As List(Of String) = New List(Of String)
    Dim SLin As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Shared by the delete helper, which adds to it, and by the save and pending-change helpers;
    ''' veriGetir clears it on every reload because its entries refer to the rows just replaced.
    ''' </summary>
    Dim degisen As List(Of String) = New List(Of String)
    Dim ZLin As List(Of String) = New List(Of String)
    Dim Powner As List(Of String) = New List(Of String)
    Dim RepositoryCustomerID As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count taken right after the first load; FormClosed compares it with the current count to
    ''' tell whether rows were added.
    ''' </summary>
    Dim satirAdedi As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success; FormClosed updates the caller's editors
    ''' only when it is True.
    ''' </summary>
    Dim formKapandimi As Boolean = False
    ''' <summary>
    ''' Optional editor from the caller that receives the new row's key when the form closes.
    ''' </summary>
    Private LookEdit As DevExpress.XtraEditors.LookUpEdit
    Dim acilisID As String
    Dim repoFis As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim repoDenemesecici As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the permission check fails so FormClosing skips the unsaved-changes prompt for a
    ''' form that never loaded data.
    ''' </summary>
    Dim ÖncedenBuldu As Boolean = False

    ''' <summary>
    ''' acilisID (default "Id") is passed to the delete and focus helpers and spliced into the
    ''' scalar query run on close. The two Boolean options only show or hide the find and
    ''' auto-filter toolbar buttons; the panels themselves follow the buttons' checked state in
    ''' Form1_Load.
    ''' </summary>
    Public Sub New(Optional senderid As String = "Id",
                Optional acilisBaslik As String = "",
                Optional kisit As String = "-1",
                Optional ıhtiyacKalınacak As Boolean = True,
                Optional temp_ID_Gizli As Boolean = True,
                Optional idVisible As Boolean = True,
                Optional ıhtiyacLookupAplyValue As DevExpress.XtraEditors.LookUpEdit = Nothing,
                Optional Satir_repositoryFIS As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        acilisID = senderid
        If acilisBaslik.Length > 0 Then Me.Text = acilisBaslik
        LookEdit = ıhtiyacLookupAplyValue
        repoFis = Satir_repositoryFIS
        EditKoyutle = kisit

        If ıhtiyacKalınacak = True Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If temp_ID_Gizli = True Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Window bounds are saved on every close, whether or not anything was saved.
        Call FormLauncher.SaveFormBounds(Me)
        If formKapandimi = True Then
            If LookEdit IsNot Nothing Then
                Call GridHelper.RefreshLookUpValue(LookEdit)
                ' Uses And, so both sides are always evaluated. A value is written only when the
                ' caller's lookup fails validation and the grid has more rows than at load. For
                ' example, 5 rows at load and 6 now means the key of the added row is fetched by
                ' the scalar query built from acilisID and ekranID.
                If Not GridHelper.ValidateLookUpEdit(LookEdit, String.Empty, False, False) And GridView.DataRowCount > satirAdedi Then
                    LookEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) + acilisID + CallerVerifier.GetString2(-1144201438) + ekranID)
                End If

            End If
            ' The caller's repository is reinitialised so that its lookups include rows saved
            ' here.
            If repoFis IsNot Nothing Then Call GridHelper.InitLookUpRepository(repoFis)
        End If
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Skipped after a failed permission check, since there is nothing to save.
            If ÖncedenBuldu Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(GridView, degisen) Then
                Dim SilDonus As Integer
                SilDonus = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Yes commits the open editor and the current row, then saves without reloading
                ' because the form is closing. If the row fails validation or changes remain after
                ' the save, the close is cancelled. No closes and discards the changes, and Cancel
                ' keeps the form open.
                If SilDonus = DialogResult.Yes Then
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow Then
                        Call kaydet(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, degisen) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf SilDonus = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides one column and sets fixed widths. With ColumnAutoWidth turned on in Form1_Load, the
    ''' view scales these widths to fill its width, so they act as relative weights. Because
    ''' everything sits in one Try, a column that does not exist stops the remaining widths from
    ''' being set.
    ''' </summary>
    Private Sub KolonGenislik(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144675809)).Width = 130
            GridView.Columns(CallerVerifier.GetString2(-1144673483)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144151327)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144104207)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144673535)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds two lookup repositories. Each one's Tag keeps the source text passed to
    ''' BindRepositoryLookUpFromFile. Each is added to GridControl.RepositoryItems before it becomes
    ''' a column's ColumnEdit. The columns are found by name, so this must run after the grid has
    ''' been filled and its columns laid out.
    ''' </summary>
    Private Sub FiltrelemeIcinKolonGuncellemeMetodlari()
        Try
            RepositoryCustomerID.Tag = CallerVerifier.GetString2(-1144673520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144673097), String.Empty, False) & CallerVerifier.GetString2(-1144673125)
            Call GridHelper.BindRepositoryLookUpFromFile(RepositoryCustomerID, RepositoryCustomerID.Tag,
                            CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144673166), String.Empty, False, 14)
            Me.GridControl.RepositoryItems.Add(RepositoryCustomerID)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144151327)).ColumnEdit = RepositoryCustomerID
            repoDenemesecici.Tag = CallerVerifier.GetString2(-1144673215) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144672770)
            Call GridHelper.BindRepositoryLookUpFromFile(repoDenemesecici, repoDenemesecici.Tag,
                            CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144672855), String.Empty, False, 14)
            Me.GridControl.RepositoryItems.Add(repoDenemesecici)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144673535)).ColumnEdit = repoDenemesecici
        Catch
        End Try
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When feature 90 is not allowed, the splash is closed before the message box is shown
            ' so that it does not cover it, and the form closes itself.
            If MainMenuHelper.IsFeatureAllowed(90, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(90) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ÖncedenBuldu = True
                Me.Close()
            End If
            ' Restores the saved bounds, with 890 by 700 as the fallback size.
            Call FormLauncher.RestoreFormBounds(Me, 890, 700)
            Transfer = DataAccess2.GetTableSchema(ekranID)
            If Transfer.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' These settings must be written into Transfer before ApplyColumnLayout reads it
            ' below.
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144675809), CallerVerifier.GetString2(-1144672848), Transfer)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144288675), Transfer)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144673483), CallerVerifier.GetString2(-1144672869), Transfer)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144151327), CallerVerifier.GetString2(-1144234784), Transfer)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104207), CallerVerifier.GetString2(-1144239601), Transfer)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144673535), CallerVerifier.GetString2(-1144672855), Transfer)

            query = CallerVerifier.GetString2(-1144672924) + ekranID
            ' kisitlar is empty here, so only the query and prmid parts carry content in
            ' kaynaklar.
            kisitlar = String.Empty
            prmid = CallerVerifier.GetString2(-1144101327)
            kaynaklar = DataAccess.JoinNonEmpty(query, kisitlar, prmid)

            veriGetir()
            ' Recorded before the user can edit, as the baseline for the comparison in FormClosed.
            satirAdedi = GridView.DataRowCount

            '!!!!!!!!!!! Dikkat
            '!!!! Bu kısım grid kolonlarının tablonunuza ilşkilendirilmesinden sonra yazılmalıdır.
            Call GridHelper.ApplyColumnLayout(GridView, Transfer, kolonlar)
            ' PID and SLin are sized to kolonlar.Count, so they must follow ApplyColumnLayout,
            ' which fills kolonlar; PID is later passed to the save helper.
            PID = DataAccess.CreateBlankStrings(kolonlar.Count)
            SLin = DataAccess.CreateBlankStrings(kolonlar.Count)
            '!!!!!!!!!! Dikkat !!!!!!!!!
            GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers directly applies the initial checked state of the
            ' find-panel and auto-filter buttons.
            FindControlEdit(Nothing, Nothing)
            AutoFilterRowControl(Nothing, Nothing)
            FiltrelemeIcinKolonGuncellemeMetodlari()
            KolonGenislik(GridView)
            ' Forces the grid to build its rows now so that FocusRowByValue can find the target
            ' row.
            GridControl.ForceInitialize()
            ' Compared with a fixed string; when kisit differs, the row matching EditKoyutle is
            ' focused, with acilisID passed to the helper to locate it.
            If EditKoyutle <> CallerVerifier.GetString2(-1144004860) Then
                Call GridHelper.FocusRowByValue(GridView, EditKoyutle, acilisID)
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form's texts are translated even when loading fails.
            Call TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub veriGetir()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before DataSource is replaced, since pending deletions belong to the old
            ' table.
            degisen.Clear()
            Me.GridControl.DataSource = DataAccess2.FillDataTable(kaynaklar, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            ' Closed in Finally so the wait form never stays open. A failed fill leaves the
            ' previous DataSource in place.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub veriGuncelle(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        veriGetir()
    End Sub

    Private Sub SatirSil(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim cevap As DialogResult
            cevap = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                     MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Only Yes deletes; No and Cancel both leave the rows. The deleted rows are collected
            ' into degisen and sent to the database only by the next save.
            If cevap = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, degisen, acilisID)
            End If
        Catch
        End Try
    End Sub

    Private Sub YazdirOnizleme(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindControlEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterRowControl(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveChanges(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor pushes the value of the open cell editor into the row. UpdateCurrentRow then
        ' runs ValidateRow, and the save with reload runs only when it passes.
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then Call kaydet(True)
    End Sub

    Private Sub kaydet(ByVal guncelle As Boolean)
        Try
            ' Disabled while saving so that a second click cannot start another save. It is
            ' re-enabled in Finally even if the save throws.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, ekranID, query, acilisID, Transfer, kolonlar, PID, degisen, Nothing, Nothing, False) = True Then
                formKapandimi = True
                ' Reloads only for an interactive save; the closing path passes False because the
                ' form is about to go away.
                If guncelle = True Then veriGetir()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub


    Private Sub SuppressInvalidRowMessage(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog. The invalid row keeps focus and
        ' UpdateCurrentRow returns False, which the save and close paths check.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The new or edited row is rejected while this required column is empty.
            Call GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144675809), e, True)
        Catch
        End Try
    End Sub

    Private Sub GridView1_DeleteRow(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' The Delete key asks the same question as the toolbar delete and uses the same helper,
        ' without going through SatirSil.
        If e.KeyCode = Keys.Delete Then
            Dim cevap As DialogResult
            cevap = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                     MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If cevap = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, degisen, acilisID)
            End If
        End If
    End Sub

    Private Sub toolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveChanges(Nothing, Nothing)
    End Sub

    Private Sub toolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        SatirSil(Nothing, Nothing)
    End Sub

    Private Sub toolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub


    Private Sub toolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub


    Private Sub toolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        ' New rows start with 0 in these two columns rather than DBNull.
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144673483)), 0)
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144104207)), 0)
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the toolbar.
        If e.KeyCode() = Keys.F5 Then AddItem_ItemClick(Nothing, Nothing)
        If e.KeyCode() = Keys.F6 Then SaveChanges(Nothing, Nothing)
        If e.KeyCode() = Keys.F7 Then SatirSil(Nothing, Nothing)
    End Sub

    Private Sub BrowseForCellFile(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FormatItem.ItemClick
        Try
            Dim value As String = String.Empty
            ' A DBNull cell is treated as no starting path. The chosen path is written back into
            ' the same cell of the focused row.
            If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) Is DBNull.Value Then value = GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703)))
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(value, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub BrowseForCellFileFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxLengthMenuItem.Click
        BrowseForCellFile(Nothing, Nothing)
    End Sub

    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.ShownEditor
        Try
            ' Only columns whose Tag is an Integer get a length limit; other editors keep their
            ' defaults.
            If Not TypeOf GridView.FocusedColumn.Tag Is Integer Then
                Exit Sub
            End If
            If TypeOf GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim ActiveText As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = DirectCast(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                ' A System.Math function, chosen by name at run time, is applied to the column's
                ' Tag, and its result becomes the text editor's MaxLength.
                ActiveText.MaxLength = CInt(NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {GridView.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DosyadanYukle(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            ' An empty cell is skipped. Otherwise the stored path is handed to Process.Start,
            ' which opens it with the program associated with it.
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) Is DBNull.Value Then Exit Sub
            Process.Start(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))))
        Catch
        End Try
    End Sub

    Private Sub DosyadanYukleBar(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenItem.ItemClick
        DosyadanYukle(Nothing, Nothing)
    End Sub
End Class
