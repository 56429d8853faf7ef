' Shows one channel group's records in a DevExpress grid, with bar items that toggle the grid's
' find panel, group panel, auto-filter row, footer, column widths and selection mode, and a
' context menu that opens related records. The constructor copies its flags into bar item
' visibility and selection options. Load then binds the data and calls the toggle handlers
' directly so the grid matches the bar items' checked states. While open, the form registers
' itself in ServiceRegistry, and it clears that entry when it closes. Refresh rebinds the data but
' keeps the user's search, filters and focused row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid


Public NotInheritable Class RecordGridForm51

    ''' <summary>
    ''' The visibility flags go through GridHelper.BoolToIndex and the resulting integer is cast
    ''' straight to BarItemVisibility, so what each flag does depends on that mapping. Width and
    ''' height are narrowed with CShort, so a value above 32767 raises OverflowException before the
    ''' form is shown.
    ''' </summary>
    Public Sub New(KanalId As String, Başlık As String, Optional genişlik As Integer = 1024, Optional yükseklik As Integer = 728, Optional buttonIdentifier As String = "", Optional groupKey As String = "", Optional showViewMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilterRow As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelectCheck As Boolean = True, Optional showMultiSelectMode As Boolean = True, Optional OptionsSelection_MultiSelect As Boolean = True, Optional OptionsSelection_MultiSelectMode As Boolean = True)
        InitializeComponent()
        KanalGrupId = KanalId
        Text = Başlık
        ' Kept for the column-width step in Load; currentGroupKey below is likewise used only by
        ' FixColumns there.
        _currentFilterKey = buttonIdentifier
        currentGroupKey = groupKey

        Me.ViewSubItem.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), DevExpress.XtraBars.BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), DevExpress.XtraBars.BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), DevExpress.XtraBars.BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilterRow), DevExpress.XtraBars.BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), DevExpress.XtraBars.BarItemVisibility)
        Me.MultiSelectCheckItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectCheck), DevExpress.XtraBars.BarItemVisibility)
        Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), DevExpress.XtraBars.BarItemVisibility)
        GridView.OptionsSelection.MultiSelect = OptionsSelection_MultiSelect
        If OptionsSelection_MultiSelectMode = True Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        MultiSelectCheckItem.Checked = OptionsSelection_MultiSelect
        MultiSelectModeItem.Checked = OptionsSelection_MultiSelectMode
        FormLauncher.RestoreFormBounds(Me, CShort(genişlik), CShort(yükseklik))

    End Sub

    Private KanalGrupId As String
    Dim _currentFilterKey As String
    Dim currentGroupKey As String
    Private sview As DevExpress.XtraGrid.Views.Base.BaseView

    Dim Durumcol As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Maps the Durum column's integer values 1, 0 and -1 to checked, unchecked and grayed, so the
    ''' column shows as a three-state checkbox instead of raw numbers.
    ''' </summary>
    Private ucheckedit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With
    {
        .ValueChecked = 1,
        .ValueUnchecked = 0,
        .ValueGrayed = -1
    }


    ''' <summary>
    ''' Clears the registry entry before saving the window bounds; any error from either step is
    ''' swallowed so closing still completes.
    ''' </summary>
    Private Sub FormKapat(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Try
            ServiceRegistry.SetRecordGridForm51(Nothing)
            FormLauncher.SaveFormBounds(Me)

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' The order matters: data is bound before any column is looked up by name, the toggle handlers
    ''' run after binding so they act on the populated view, and the saved layout is loaded last so
    ''' it overrides the defaults set here.
    ''' </summary>
    Private Sub FormYüklü(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            GridHelper.AddDefaultComboItems(CType(EditorBarItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            ServiceRegistry.SetRecordGridForm51(Me)

            ' Sets the combo to its translated "all" entry; the export button later passes this
            ' value to GridHelper.ExportGridView.
            EditorBarItem.EditValue = TranslationModule.Translate("Tümü")
            DataAccess2.BindGridFromCode(GridControl, KanalGrupId)

            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True
            ' Handlers are called with Nothing arguments because they read only the bar items'
            ' Checked states, never sender or e.
            barfiltregoster(Nothing, Nothing)
            TMMGAgoster(Nothing, Nothing)

            ' The next line applies the setting explicitly, so the auto-filter row is shown
            ' whether or not setting Checked raised CheckedChanged.
            AutoFilterRowItem.Checked = True
            satiracikkapaliismiagoster(Nothing, Nothing)
            BarCheckItem2ToolStripMenuItem_CheckedChanged(Nothing, Nothing)
            BarCheckItem7_CheckedChanged(Nothing, Nothing)
            ' These lines assume the bound data supplies each named column; a failure here sends
            ' control to the Catch and skips the width, checkbox-editor and layout steps below.
            GridView.Columns("SayfaNo").OptionsColumn.ShowInCustomizationForm = False
            GridView.Columns("IsinNo").OptionsColumn.ShowInCustomizationForm = False
            GridView.Columns("ImalNo").OptionsColumn.ShowInCustomizationForm = False
            GridView.Columns("KanalNo").OptionsColumn.ShowInCustomizationForm = False
            GridView.Columns("IslemNo").OptionsColumn.ShowInCustomizationForm = False
            GridView.Columns("MacIdNo").OptionsColumn.ShowInCustomizationForm = False

            GridHelper.ApplyColumnWidths(GridControl, GridView, Me, _currentFilterKey, False, False)
            GridHelper.FixColumns(GridControl, GridView, currentGroupKey)
            ' The check editor is registered in the grid's repository before being assigned to the
            ' Durum column.
            GridControl.RepositoryItems.Add(ucheckedit)
            GridView.Columns("Durum").ColumnEdit = ucheckedit
            GridHelper.LoadGridLayoutForForm(Me, GridView)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when setup failed, so captions are always translated.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Turning the item on both allows the find panel and keeps it always visible; turning it off
    ''' disables it and hides it.
    ''' </summary>
    Private Sub barfiltregoster(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub TMMGAgoster(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub satiracikkapaliismiagoster(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub


    Private Sub TMMLagoster(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub ExportGrid(sender As Object, e As ItemClickEventArgs) Handles SearchButtonItem.ItemClick
        Try
            Dim bview As DevExpress.XtraGrid.Views.Grid.GridView
            bview = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If bview Is Nothing Then
                Exit Sub
            End If
            GridHelper.ExportGridView(GridControl, bview, CStr(EditorBarItem.EditValue), False, True)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the indicator text with a 1-based row number, so handle 0 shows "1". Negative
    ''' handles, such as group rows, keep their default indicator text.
    ''' </summary>
    Private Sub gridCustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub MultiSelectButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles MultiSelectButton.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' This opens the filter editor on the second column in collection order, or on none when
        ' the grid has fewer than two columns.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles CopySelectedItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles OpenLinkItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    ''' <summary>
    ''' Besides switching the selection mode, the caption changes with the state: checked shows the
    ''' translated "Çoklu Seçim" and unchecked shows "Çoklu Seçim Aktif".
    ''' </summary>
    Private Sub BarCheckItem2ToolStripMenuItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked = True Then
            MultiSelectModeItem.Caption = TranslationModule.Translate("Çoklu Seçim")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate("Çoklu Seçim Aktif")
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub BarCheckItem7_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectCheckItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectCheckItem.Checked
    End Sub

    ''' <summary>
    ''' Captures the find text, both forms of the active filter and the focused row handle before
    ''' rebinding, then restores them after the layout reload, which would otherwise overwrite them.
    ''' The wait form is closed in Finally, and failures are swallowed.
    ''' </summary>
    Public Sub OnRefreshClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim currentFindFilterText As String = GridView.FindFilterText
            Dim currentFilter As DevExpress.Data.Filtering.CriteriaOperator = GridView.ActiveFilterCriteria
            Dim currentFilterString As String = GridView.ActiveFilterString
            Dim currentRowHandle As Integer = GridView.FocusedRowHandle
            DataAccess2.BindGridFromCode(GridControl, KanalGrupId)
            GridHelper.LoadGridLayoutForForm(Me, GridView)
            GridView.FindFilterText = currentFindFilterText
            ' The find filter is cleared and then applied again so the search runs over the newly
            ' bound rows.
            GridView.ApplyFindFilter(Nothing)
            GridView.ApplyFindFilter(currentFindFilterText)
            GridView.ActiveFilterCriteria = currentFilter
            ' The string form is assigned after the criteria object, so it is the last filter set.
            ' The auto-filter row cells are then refilled from that filter.
            GridView.ActiveFilterString = currentFilterString
            GridView.GuessAutoFilterRowValuesFromFilter()
            ' Restores by handle, not by record key; if the reload changed row order or count,
            ' focus lands on whatever row now occupies that position.
            GridView.FocusedRowHandle = currentRowHandle

        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    Private Sub BarCheckItem8_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Enter in the grid and the ContextRefreshItem entry both route here. With no focused data row
    ''' GetDataRow returns Nothing, so the handler returns without opening anything.
    ''' </summary>
    Private Sub GridViewDoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Dim row As DataRow
        row = GridView.GetDataRow(GridView.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        FormLauncher.OpenGridData(Me, CInt(row("IlanIdNo")), GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, "IlanIdNo", False)
    End Sub

    Private Sub BarCheckItem8ToolStripMenuItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        GridView.OptionsView.ShowFooter = FooterItem.Checked
    End Sub

    ''' <summary>
    ''' This and the next three context handlers share one pattern: read one key column from the
    ''' focused row, warn when it is DBNull, otherwise open a form for that id. Each uses a
    ''' different column (ImalNo, SayfaNo, IsinNo, KanalNo). Any exception, including one with no
    ''' focused row, is swallowed so the click does nothing.
    ''' </summary>
    Private Sub ContextOpenItem_Click(sender As Object, e As EventArgs) Handles ContextOpenItem.Click
        Try
            Dim row As DataRow
            row = GridView.GetDataRow(GridView.FocusedRowHandle)
            If row("ImalNo") Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("_ Sütununda herhangi veri bulunamadı. Bu işlemi yapmak için aktarılmış Medya işlemn olması gerekir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenGridDetail(Me, CInt(row("ImalNo")), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Only Enter is handled; it behaves exactly like a double-click on the focused row.
    ''' </summary>
    Private Sub GridView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridViewDoubleClick(Nothing, Nothing)
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' The layout form is owned by this form, so it is minimized and closed along with it.
    ''' </summary>
    Private Sub ColumnChooserItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ColumnChooserItem.ItemClick
        Dim xform = New GridLayoutForm(Me, GridView)
        AddOwnedForm(xform)
        xform.Show()
    End Sub


    Private Sub ContextViewItem_Click(sender As Object, e As EventArgs) Handles ContextViewItem.Click
        Try
            Dim row As DataRow
            row = GridView.GetDataRow(GridView.FocusedRowHandle)
            If row("SayfaNo") Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("_ Sütununda herhangi veri bulunamadı. Bu işlemi yapmak için aktarılmış Medya işlemn olması gerekir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(row("SayfaNo")), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "trankapi", Nothing)
            End If
        Catch

        End Try
    End Sub

    Private Sub ContextEditItem_Click(sender As Object, e As EventArgs) Handles ContextEditItem.Click
        Try
            Dim row As DataRow
            row = GridView.GetDataRow(GridView.FocusedRowHandle)
            If row("IsinNo") Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("_ Sütununda herhangi veri bulunamadı. Bu işlemi yapmak için aktarılmış Medya işlemn olması gerekir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenLookUpEditGrid(Me, CInt(row("IsinNo")), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "trankapi")
            End If
        Catch

        End Try
    End Sub

    Private Sub ContextDeleteItem_Click(sender As Object, e As EventArgs) Handles ContextDeleteItem.Click
        Try
            Dim row As DataRow
            row = GridView.GetDataRow(GridView.FocusedRowHandle)
            If row("KanalNo") Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("_ Sütununda herhangi veri bulunamadı. Bu işlemi yapmak için aktarılmış Medya işlemn olması gerekir."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenGridWindow(Me, CInt(row("KanalNo")), Nothing, String.Empty, Nothing, False, Nothing)
            End If
        Catch

        End Try
    End Sub

    Private Sub ContextRefreshItem_Click(sender As Object, e As EventArgs) Handles ContextRefreshItem.Click
        GridViewDoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds one "KOPATMEDYA=&lt;IlanIdNo&gt;" script per selected row; for rows with ids 7 and 9
    ''' the list is "KOPATMEDYA=7" and "KOPATMEDYA=9" and the prompt reports 2. With nothing
    ''' selected the list is empty and the prompt reports 0.
    ''' </summary>
    Private Sub ContextCopyItem_Click(sender As Object, e As EventArgs) Handles ContextCopyItem.Click
        Try
            Dim notall = New List(Of String)
            Dim satirlar As Integer() = GridView.GetSelectedRows
            For Each sirabul In satirlar
                ' Each selected row adds one entry, so the count matches the prompt below.
                notall.Add("KOPATMEDYA=" & GridView.GetRowCellValue(sirabul, "IlanIdNo") & "")
            Next

            ' The dialog defaults to No, and only Yes runs the scripts; No and Cancel both leave
            ' the data untouched.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("İşlem Aktarımı yapmak istediğinize eminmisiniz ? Toplan {0} işlem bulunuyor."), satirlar.Length), TranslationModule.Translate("Bilgi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' The grid is refreshed only when the script runner reports success, so the user's
                ' filters are kept through the refresh.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, notall, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    OnRefreshClick(Nothing, Nothing)
                End If
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' A DBNull IlanIdNo gives the selection warning. Otherwise the hierarchy path for that id
    ''' decides the branch: a non-empty result is shown in the export preview, and an empty string
    ''' gives the "not found" warning.
    ''' </summary>
    Private Sub ContextLinkItem_Click(sender As Object, e As EventArgs) Handles ContextLinkItem.Click
        Try
            Dim row As DataRow
            row = GridView.GetDataRow(GridView.FocusedRowHandle)
            If row("IlanIdNo") IsNot DBNull.Value Then
                Dim cevap As String = ExportHelper.BuildHierarchyPath("imalat", CInt(row("IlanIdNo")))
                If cevap.Length > 0 Then
                    FormLauncher.ShowExportPreview(Me, String.Empty, TranslationModule.Translate("Medya"), "İskonto : " & cevap & "")
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Uygun iskunto bulunamadı"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Herhangi bir seçim yapınız. IMALNO alani"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch

        End Try
    End Sub

    Private Sub ContextNotifyItem_Click(sender As Object, e As EventArgs) Handles ContextNotifyItem.Click
        Try
            Dim row As DataRow
            row = GridView.GetDataRow(GridView.FocusedRowHandle)
            ' Unlike the other context handlers, a missing value here raises a timed error alert
            ' rather than a modal message box.
            If row("SozlesmeNo") Is DBNull.Value Then
                GridHelper.ShowErrorAlert(TranslationModule.Translate("_ sütununda herhangi veri bulunamadı"), 5000)
            Else
                FormLauncher.OpenGridData(Me, CInt(row("SozlesmeNo")), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "IlanIdNo", False)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' ConcatenateColumn joins every ChildId for the focused record with commas. "12,15" means
    ''' several children and is shown as text in the preview, "12" opens that child's record
    ''' directly, and an empty result raises an alert. Exceptions, such as CInt failing on a
    ''' non-numeric value, are shown as a timed alert.
    ''' </summary>
    Private Sub ContextLookupItem_Click(sender As Object, e As EventArgs) Handles ContextLookupItem.Click
        Try
            Dim row As DataRow
            row = GridView.GetDataRow(GridView.FocusedRowHandle)
            Dim sonuc As String = DataAccess2.ConcatenateColumn("SELECT ChildId FROM imalatcocuklari WHERE imalatcocuklari = " & row("IlanIdNo").ToString, ",", False)
            If sonuc.Length > 0 Then
                If sonuc.Contains(",") Then
                    FormLauncher.ShowExportPreview(Me, String.Empty, "Medya Çekme", "Yazar : " & sonuc & "")
                Else
                    FormLauncher.OpenGridData(Me, CInt(sonuc), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "IlanIdNo", False)
                End If
            Else
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Herhnagi bir seçim yapınız"), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' If an owned RecordSaveForm already exists it is brought forward instead of creating a second
    ''' one; otherwise a new one is opened for the focused row's IlanIdNo. The wait form is closed
    ''' in Finally even when no row is focused and the lookup throws.
    ''' </summary>
    Private Sub ContextDetailsItem_Click(sender As Object, e As EventArgs) Handles ContextDetailsItem.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "RecordSaveForm") Then
                Dim row As DataRow
                row = GridView.GetDataRow(GridView.FocusedRowHandle)
                Dim xform As New RecordSaveForm(CInt(row("IlanIdNo")))
                AddOwnedForm(xform)
                xform.Show()
            End If
        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
