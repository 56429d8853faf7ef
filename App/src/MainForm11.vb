' Shows the rows returned by a SQL text in a DevExpress grid and lets the user search, group,
' filter, select, print, export, open and delete them from bar buttons and menu items. The
' constructor stores the SQL and column settings and sets which bar items are visible; Load checks
' permission, binds the grid, then calls the toggle handlers directly so the grid options match
' the bar items' checked states. Double-click, Enter and two menu items open the focused row by
' its "Form No" value. The Delete key and the edit button run the delete path, which rebinds the
' grid after the script run reports success.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class MainForm11
    ''' <summary>
    ''' SQL text bound to the grid on Load and bound again by RefreshPages.
    ''' </summary>
    Dim GridSQL As String
    ''' <summary>
    ''' Holds the constructor's P_GridCustomSelect value and is passed to
    ''' GridHelper.ApplyColumnWidths on Load.
    ''' </summary>
    Dim GridTable As String
    ''' <summary>
    ''' Holds the constructor's P_GridCustomTable value and is passed to GridHelper.FixColumns on
    ''' Load.
    ''' </summary>
    Dim qrValue As String
    Dim gridViewView As BaseView
    Dim gridColumed As GridColumn

    Sub New(ByVal P_GridSQL As String,
            ByVal P_FrmBaslik As String,
            Optional ByVal P_FormGenislik As Integer = 1024,
            Optional ByVal P_FormYukseklik As Integer = 728,
            Optional ByVal P_GridCustomSelect As String = "",
            Optional ByVal P_GridCustomTable As String = "",
            Optional ByVal P_IlkAcilista As Boolean = True,
            Optional BarKolonGoster As Boolean = True,
            Optional BarGrupPanelliGoster As Boolean = True,
            Optional BarFiltreSatiriGoster As Boolean = True,
            Optional BarAutoSizeKolonGoster As Boolean = True,
            Optional BarAktarGoster As Boolean = True,
            Optional BarFiltreEdirGoster As Boolean = True,
            Optional GridCheckBoxGoster As Boolean = True,
            Optional GridCheckBoxTekli As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridSQL = P_GridSQL
        Me.Text = P_FrmBaslik
        GridTable = P_GridCustomSelect
        qrValue = P_GridCustomTable
        ' Each flag goes through GridHelper.BoolToIndex to become a Visibility value; each
        ' parameter is paired with the bar item on its own line, whatever that item's name.
        BarSubItem1.Visibility = GridHelper.BoolToIndex(P_IlkAcilista)
        btn_BarGrupPanel.Visibility = GridHelper.BoolToIndex(BarKolonGoster)
        btnKolonAutoSize.Visibility = GridHelper.BoolToIndex(BarGrupPanelliGoster)
        BarButtonItem11.Visibility = GridHelper.BoolToIndex(BarFiltreSatiriGoster)
        btnAktar.Visibility = GridHelper.BoolToIndex(BarAutoSizeKolonGoster)
        BarCheckItem3.Visibility = GridHelper.BoolToIndex(BarAktarGoster)
        btn_BarFiltre.Visibility = GridHelper.BoolToIndex(BarFiltreEdirGoster)
        ' The selection settings made here are replaced on Load, when the handlers for
        ' btn_BarFiltre and BarCheckItem3 set them from those items' checked states.
        GridEkranView1.OptionsSelection.MultiSelect = GridCheckBoxGoster
        If GridCheckBoxTekli Then GridEkranView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect Else GridEkranView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        ' The width and height defaults of 1024 and 728 go to RestoreFormBounds; the bounds are
        ' saved again in FormClosed.
        FormLauncher.RestoreFormBounds(Me, P_FormGenislik, P_FormYukseklik)

    End Sub

    Private Sub Frm_RaporSablonlari_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Clears the SetMainForm11(Me) made in Load.
        ServiceRegistry.SetMainForm11(Nothing)
    End Sub

    Private Sub Frm_RaporSablonlari_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Start time for the load duration shown in the Finally block.
        Dim start As DateTime = Now
        Try
            If Not MainMenuHelper.IsFeatureAllowed(1, "Frm_RaporSablonlari") Then
                SplashScreenManager.CloseForm(False)
                ' The first argument joins the translated text, the number 1, a fixed key and
                ' AppHelper.AppInfo into one message.
                XtraMessageBox.Show(TranslationModule.Translate("Yetkisiz Kullanıcı") & 1 & "YetkisizTeslimAlma" & AppHelper.AppInfo, TranslationModule.Translate("Yetkisiz Kullanıcı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            ' Registers this form, and FormClosed clears the registration with Nothing.
            ServiceRegistry.SetMainForm11(Me)
            GridHelper.AddDefaultComboItems(BarEditItem1.Edit)
            BarEditItem1.EditValue = TranslationModule.Translate("6 Aylık Veri")
            DataAccess2.BindGridFromCode(GridControl1, GridSQL)
            GridEkranView1.OptionsFind.HighlightFindResults = True

            ' Checking this item makes the find panel start open on first display.
            btn_BarGrupPanel.Checked = True
            ' These handlers read only their items' Checked values and ignore sender and e, so
            ' calling them with Nothing applies each toggle's current state to the grid.
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            GroupPanel_ItemClick(Nothing, Nothing)
            BarButtonItem11_CheckedChanged(Nothing, Nothing)
            BtnCheckBoxTekli_ItemClick(Nothing, Nothing)
            BarCheckItem3_CheckedChanged(Nothing, Nothing)

            ' Column widths, fixed columns and the saved layout are applied after binding, so that
            ' the layout settings apply to the bound columns.
            GridHelper.ApplyColumnWidths(GridControl1, GridEkranView1, Me, GridTable, False, False)
            GridHelper.FixColumns(GridControl1, GridEkranView1, qrValue)
            GridHelper.LoadGridLayoutForForm(Me, GridEkranView1)
        Catch ex As Exception
            ' Any load error is shown as a timed alert instead of being thrown, and the form stays
            ' open.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' The Finally block runs on success and on error. The caption shows the seconds
            ' rounded to three places; for example, 1.23456 s becomes "1.235".
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            Dim duration As TimeSpan = Now.Subtract(start)
            AppHost.LoadTimeItem.Caption = Math.Round(duration.TotalSeconds, 3).ToString()
        End Try
    End Sub

    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles btn_BarGrupPanel.CheckedChanged
        ' When checked, the find panel is allowed and kept visible; when unchecked, both options
        ' are turned off and the panel is hidden.
        If btn_BarGrupPanel.Checked Then
            GridEkranView1.OptionsFind.AllowFindPanel = True
            GridEkranView1.OptionsFind.AlwaysVisible = True
            GridEkranView1.ShowFindPanel()
        Else
            GridEkranView1.OptionsFind.AllowFindPanel = False
            GridEkranView1.OptionsFind.AlwaysVisible = False
            GridEkranView1.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKolonAutoSize.CheckedChanged
        GridEkranView1.OptionsView.ShowGroupPanel = btnKolonAutoSize.Checked
    End Sub

    Private Sub BarButtonItem11_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.CheckedChanged
        GridEkranView1.OptionsView.ShowAutoFilterRow = BarButtonItem11.Checked
    End Sub

    Private Sub BtnYazdir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        GridEkranView1.ShowPrintPreview()
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            ' Export needs a GridView, so any other kind of main view ends the handler silently.
            Dim view As GridView = TryCast(GridControl1.MainView, GridView)

            If view Is Nothing Then
                Return
            End If

            ' The combo value in BarEditItem1, which Load sets to a translated default, is passed
            ' to the export helper. Errors from the export are swallowed by the empty Catch.
            GridHelper.ExportGridView(GridControl1, view, BarEditItem1.EditValue, False, True)
        Catch

        End Try
    End Sub

    Private Sub GridEkranView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridEkranView1.CustomDrawRowIndicator
        Dim View As GridView = sender
        ' Only data rows have handles of 0 or more; group rows and other special rows are skipped.
        ' Handle 0 shows "1" and handle 9 shows "10".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        GridHelper.SetCustomizationVisible(GridEkranView1, True)
    End Sub

    Private Sub BarItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAktar.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridEkranView1)
    End Sub

    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles BtnTasarimGoster.ItemClick
        ' Passing False as the first flag hides columns; ShowAllColumns passes True with the same
        ' other flags.
        GridHelper.SetColumnsVisibility(GridEkranView1, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GridHelper.SetColumnsVisibility(GridEkranView1, True, False, False)
    End Sub

    Private Sub BtnCheckBoxTekli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn_BarFiltre.CheckedChanged
        ' A checked item selects whole rows and shows the multi-select caption; an unchecked item
        ' selects cells and shows the single-select caption.
        If btn_BarFiltre.Checked Then
            btn_BarFiltre.Caption = TranslationModule.Translate("Çoklu Seçim")
            GridEkranView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            btn_BarFiltre.Caption = TranslationModule.Translate("Tekli Seçim")
            GridEkranView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        GridEkranView1.OptionsSelection.MultiSelect = BarCheckItem3.Checked
    End Sub

    ''' <summary>
    ''' Public and called with Nothing after a successful delete. The wait form is closed in
    ''' Finally, so it also closes when the rebind fails.
    ''' </summary>
    Public Sub RefreshPages(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Only the row handle is kept, so after rebinding the focus returns to the same
            ' position, not necessarily the same record. For example, focus on handle 5 goes back
            ' to handle 5 of the new data.
            Dim griwd As Integer = GridEkranView1.FocusedRowHandle
            DataAccess2.BindGridFromCode(GridControl1, GridSQL)
            GridEkranView1.FocusedRowHandle = griwd
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarCheckItemSutunAuto_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemSutunAuto.CheckedChanged
        GridEkranView1.OptionsView.ColumnAutoWidth = BarCheckItemSutunAuto.Checked
    End Sub

    Private Sub GridEkranView1_DoubleClick(sender As Object, e As EventArgs) Handles GridEkranView1.DoubleClick
        ' GetDataRow gives Nothing when no data row is focused, for example on a group row, and
        ' the guard ends the handler.
        Dim dr As DataRow = GridEkranView1.GetDataRow(GridEkranView1.FocusedRowHandle)
        If dr Is Nothing Then Return
        ' The focused row's "Form No" value is passed to the lookup. Enter, TasarimciyiAc and
        ' btnYeniKopya all reach this handler.
        FormLauncher.OpenLookUpSearchGrid(Me, dr("Form No"), GridControl1, String.Empty, Nothing, False, Nothing, GridEkranView1, Nothing, "Form No", Nothing)
    End Sub

    Private Sub TarihiniGostermekszinY_Click(sender As Object, e As EventArgs) Handles TarihiniGostermekszinY.Click
        FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
    End Sub

    Private Sub TasarimciyiAc_Click(sender As Object, e As EventArgs) Handles TasarimciyiAc.Click
        GridEkranView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub Sil(sender As Object, e As EventArgs) Handles AddtoFavoritesToolStripMenuItem.Click
        Try
            ' Builds one string per selected row from that row's "Form No" cell. The list is
            ' passed to RunScriptsWithProgressAndSql.
            Dim ro As New List(Of String)
            Dim satirlar As Integer() = GridEkranView1.GetSelectedRows
            For Each SatirNo As Integer In satirlar
                ro.Add("ç" & GridEkranView1.GetRowCellValue(SatirNo, GridEkranView1.Columns("Form No")) & "'yi silmek ister misiniz?")
            Next
            ' The count in the prompt is the number of selected rows, which can be 0. The default
            ' button is Button2, No, so pressing Enter does not confirm; only Yes goes on.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Seçili olan {0} adet satırı silmek istediğinizden emin misiniz?"), satirlar.Length), TranslationModule.Translate("Satır Silme Onayı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The grid is refreshed only when the run returns True. Any exception in this
                ' method is swallowed.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, ro, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    RefreshPages(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grid_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        ' The Delete key goes through the same confirmation as the menu item and btnDuzenle.
        If e.KeyCode = Keys.Delete Then Sil(Nothing, Nothing)
    End Sub

    Private Sub GridEkranView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridEkranView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then GridEkranView1_DoubleClick(Nothing, Nothing)
        Catch

        End Try
    End Sub

    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
    End Sub

    Private Sub btnYeniKopya_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeniKopya.ItemClick
        GridEkranView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub btnDuzenle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Sil(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnRefresh.ItemClick
        ' As an owned form, the layout window stays above this form and closes with it.
        Dim new_planning As New GridLayoutForm(Me, GridEkranView1)
        AddOwnedForm(new_planning)
        new_planning.Show()
    End Sub

    Private Sub SelectAll(sender As Object, e As EventArgs) Handles ProjeyiVeritabandanSilToolStripMenuItem.Click
        ' Selects all rows; ClearAll below removes the whole selection.
        GridEkranView1.SelectAll()
    End Sub

    Private Sub ClearAll(sender As Object, e As EventArgs) Handles GenisletVeAyraclar.Click
        GridEkranView1.ClearSelection()
    End Sub
End Class
