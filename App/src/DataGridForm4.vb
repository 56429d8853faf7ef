' Shows a read-only DevExpress grid loaded from a table name, with bar items that switch view
' options and context commands that act on the selected rows. The constructor decides which bar
' items are visible and restores the saved window bounds. Load binds the data, pushes the current
' check states into the view, adds footer summaries and column editors, and then applies the saved
' layout. The row commands read the same key column from each selected row, build command text
' from it and run it, then call RefreshData when the run reports success.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class DataGridForm4

    ''' <summary>
    ''' BindGridFromCode loads MyTableName in Load and again in RefreshData, so every reload reads
    ''' the source given to the constructor.
    ''' </summary>
    Private MyTableName As String
    ''' <summary>
    ''' MyDB goes only to ApplyColumnWidths and MyTable only to FixColumns; both are empty when the
    ''' caller omits them.
    ''' </summary>
    Private MyDB As String
    Private MyTable As String
    ''' <summary>
    ''' A single memo editor with a vertical scroll bar, registered with the grid in Load and set as
    ''' the cell editor of one column.
    ''' </summary>
    Private RepositoryItemMemoEdit1 As New RepositoryItemMemoEdit With {.ScrollBars = System.Windows.Forms.ScrollBars.Vertical}

    Public Sub New(_TableName As String, _Title As String, Optional w As Integer = 1024, Optional h As Integer = 728,
                   Optional nomeDB As String = "", Optional nomeTabella As String = "",
                   Optional BarShowSearchPanel As Boolean = True,
                   Optional BarShowGroupPanel As Boolean = True,
                   Optional BarShowFooter As Boolean = True,
                   Optional BarShowAutoFilterPanel As Boolean = True,
                   Optional BarShowShowExportCopyPrint As Boolean = True,
                   Optional BarShowColumnChooser As Boolean = True,
                   Optional BarShowFilterEditor As Boolean = True,
                   Optional BarShowMultiSelectionMode As Boolean = True,
                   Optional BarShowMultiSelected As Boolean = True)

        InitializeComponent()
        MyTableName = _TableName
        Me.Text = _Title
        MyDB = nomeDB
        MyTable = nomeTabella

        ' The flags are matched to items by position, not by name: BarShowSearchPanel sets
        ' OptionsSubItem, BarShowGroupPanel sets FindPanelItem, BarShowFooter sets GroupPanelItem,
        ' and so on down to BarShowFilterEditor setting MultiSelectModeItem.
        Me.OptionsSubItem.Visibility = CType(GridHelper.BoolToIndex(BarShowSearchPanel), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(BarShowGroupPanel), BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(BarShowFooter), BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(BarShowAutoFilterPanel), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(BarShowShowExportCopyPrint), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(BarShowColumnChooser), BarItemVisibility)
        Me.MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(BarShowFilterEditor), BarItemVisibility)
        ' Load reapplies MultiSelect and MultiSelectMode from MultiSelectItem and
        ' MultiSelectModeItem, so those items are set from the arguments (row select when
        ' BarShowMultiSelected is True).
        Me.MultiSelectItem.Checked = BarShowMultiSelectionMode
        Me.MultiSelectModeItem.Checked = BarShowMultiSelected

        ' The sizes 1024 and 728 are the fallbacks passed to RestoreFormBounds; CShort makes any w
        ' or h above 32767 throw OverflowException before the form opens.
        FormLauncher.RestoreFormBounds(Me, CShort(w), CShort(h))

    End Sub

    ''' <summary>
    ''' Stores the current bounds through FormLauncher, the counterpart of the RestoreFormBounds
    ''' call in the constructor.
    ''' </summary>
    Private Sub DataGridForm4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)

    End Sub

    Private Sub DataGridForm4_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The steps share one Try, so an exception at any step skips all later ones, including the
        ' saved layout, while the Finally still translates the form.
        Try

            GridHelper.AddDefaultComboItems(CType(SearchEditItem.Edit, RepositoryItemComboBox))
            SearchEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

            ' Binding has to come before everything that looks up columns by name below.
            DataAccess2.BindGridFromCode(GridControl, MyTableName)

            ' Cells cannot be edited in place; row actions go through the commands and the detail
            ' form instead.
            GridView.OptionsBehavior.Editable = False

            GridView.OptionsFind.HighlightFindResults = True
            ' The handlers are called directly so the current check states reach the view even
            ' when no CheckedChanged fires. They read only the items, never sender or e. Only the
            ' find panel is forced on. The two selection items keep the state the constructor
            ' gave them and the others their designer state, so the auto filter row, which the
            ' designer turns on, ends up hidden here.
            FindPanelItem.Checked = True
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            ' Eight footer summaries, each on a named column; they are added after binding so that
            ' those columns exist.
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144099913), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144099950), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144099987), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1142416076), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1142416018), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1142415943), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1142415879), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1143362298), String.Empty, 2)

            GridHelper.ApplyColumnWidths(GridControl, GridView, Me, MyDB, False, False)
            GridHelper.FixColumns(GridControl, GridView, MyTable)
            ' The memo item is added to the grid's repository before it becomes the ColumnEdit of
            ' the column named on the next line.
            GridControl.RepositoryItems.Add(RepositoryItemMemoEdit1)
            GridView.Columns(CallerVerifier.GetString2(-1144211503)).ColumnEdit = RepositoryItemMemoEdit1
            ' Far alignment right-aligns this column's cells.
            GridView.Columns(CallerVerifier.GetString2(-1144102885)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            ' The layout is loaded last, so whatever it restores takes effect over the widths,
            ' fixed columns and options set above.
            GridHelper.LoadGridLayoutForForm(Me, GridView)

        Catch ex As Exception

            ' A load error becomes a timed alert and the form still opens with whatever steps had
            ' finished.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' This sits in Finally so the captions are translated even when binding or column
            ' setup failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)

        End Try


    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together, so the checked item keeps the panel
    ''' shown and the unchecked item removes it entirely.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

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

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged

        GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked

    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged

        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked

    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick

        GridView.ShowPrintPreview()

    End Sub

    Private Sub ExportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick

        Try

            ' Only a GridView main view can be exported; any other view type returns without doing
            ' anything.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

            If view Is Nothing Then
                Return
            End If

            ' The search combo's value is passed along, and any error during export is swallowed
            ' without a message.
            GridHelper.ExportGridView(GridControl, view, CStr(SearchEditItem.EditValue), False, True)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Row handles start at 0, so the first data row shows 1; negative handles, such as group rows,
    ''' keep their default indicator text.
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator

        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If

    End Sub

    Private Sub ColumnChooserItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ColumnChooserItem.ItemClick

        GridHelper.SetCustomizationVisible(GridView, True)

    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick

        GridHelper.ShowFilterEditorOnSecondColumn(GridView)

    End Sub

    Private Sub CollapseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseItem.ItemClick

        GridHelper.SetColumnsVisibility(GridView, False, False, False)

    End Sub

    Private Sub ExpandItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandItem.ItemClick

        GridHelper.SetColumnsVisibility(GridView, True, False, False)

    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged

        If MultiSelectModeItem.Checked = True Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect

        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect

        End If

    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged

        GridView.OptionsSelection.MultiSelect = MultiSelectItem.Checked

    End Sub

    ''' <summary>
    ''' This is public and is also called after the row commands succeed; sender and e are never
    ''' read.
    ''' </summary>
    Public Sub RefreshData(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick


        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The handle is a position in the view, not a record key: if the row at handle 5 is
            ' gone after reloading, the row that moves into position 5 gets the focus.
            Dim RowPos As Integer = GridView.FocusedRowHandle

            DataAccess2.BindGridFromCode(GridControl, MyTableName)

            GridView.FocusedRowHandle = RowPos

        Catch
        Finally
            ' The wait form is closed in Finally, so a failed rebind, whose error is swallowed,
            ' does not leave it open.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' This item and FooterItem are not pushed in Load, so the view keeps its designer setting
    ''' until the item is toggled.
    ''' </summary>
    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged

        GridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked

    End Sub

    ''' <summary>
    ''' A double click anywhere on the grid opens the focused row, which may not be the row under
    ''' the pointer; a focused group row gives Nothing and is ignored.
    ''' </summary>
    Private Sub RowView(sender As Object, e As EventArgs) Handles GridView.DoubleClick

        Dim dr As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
        If dr Is Nothing Then
            Return
        End If
        ' The first field of the row is passed as the record id, so it must convert with CInt; a
        ' DBNull there throws InvalidCastException, and nothing here catches it.
        FormLauncher.OpenGridDetail(Me, CInt(dr(0)), GridControl, String.Empty, Nothing, False, GridView, False, False, True)

    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged

        GridView.OptionsView.ShowFooter = FooterItem.Checked

    End Sub

    Private Sub ContextFilterMenuItem_Click(sender As Object, e As EventArgs) Handles ContextFilterMenuItem.Click

        FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)

    End Sub

    Private Sub ContextPrintMenuItem_Click(sender As Object, e As EventArgs) Handles ContextPrintMenuItem.Click

        ' This shares the double-click path, so it opens only the focused row, not every selected
        ' row.
        RowView(Nothing, Nothing)

    End Sub

    Private Sub StampaReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContextExportMenuItem.Click

        Try

            ' Cancel and No both do nothing, and No is the default button.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142662200)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                ' Each selected row adds five statements, all keyed by the same column; with three
                ' rows selected the list holds fifteen statements in row order, with each row's
                ' five kept together.
                Dim ListaOrdini As New List(Of String)

                Dim dr As DataRow

                ' The whole list is built before anything runs, so an exception while reading a
                ' row, such as a selected group row giving Nothing, means none of the statements
                ' run.
                For idx As Integer = 0 To Me.GridView.SelectedRowsCount - 1

                    dr = GridView.GetDataRow(GridView.GetSelectedRows()(idx))

                    ListaOrdini.Add(CallerVerifier.GetString2(-1142676996) + dr(CallerVerifier.GetString2(-1144101327)).ToString + CallerVerifier.GetString2(-1144253922))
                    ListaOrdini.Add(CallerVerifier.GetString2(-1142677086) + dr(CallerVerifier.GetString2(-1144101327)).ToString + CallerVerifier.GetString2(-1144100262))
                    ListaOrdini.Add(CallerVerifier.GetString2(-1142626556) & dr(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
                    ListaOrdini.Add(CallerVerifier.GetString2(-1142676483) & dr(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
                    ListaOrdini.Add(CallerVerifier.GetString2(-1142676605) & dr(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))

                Next

                ' The grid reloads only when the batch call returns True.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, ListaOrdini, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                    RefreshData(Nothing, Nothing)

                End If

            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub ContextDeleteMenuItem_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenuItem.Click

        Btn_Stampa_Report(False)

    End Sub

    Private Sub ContextRefreshMenuItem_Click(sender As Object, e As EventArgs) Handles ContextRefreshMenuItem.Click

        Try

            Dim dr As DataRow
            Dim sql As String

            ' Every selected row is checked before the report runs; the first row that fails stops
            ' the loop and shows its message, and then no row is processed.
            For idx As Integer = 0 To Me.GridView.SelectedRowsCount - 1

                dr = GridView.GetDataRow(GridView.GetSelectedRows()(idx))
                sql = CallerVerifier.GetString2(-1142685342) + dr(CallerVerifier.GetString2(-1144101327)).ToString + CallerVerifier.GetString2(-1144153456)

                If DataAccess2.ExecuteScalarBool(sql) = False Then
                    sql = CallerVerifier.GetString2(-1142626143) + dr(CallerVerifier.GetString2(-1144101327)).ToString + CallerVerifier.GetString2(-1144153456)
                    ' The sql variable is reused to hold this row's scalar text, which is
                    ' formatted into the error message.
                    sql = DataAccess2.ExecuteScalarString(sql)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142684779)), sql),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

            Next

            ' This is reached only when every selected row passed the check, so the report runs
            ' with the bypass flag set.
            Btn_Stampa_Report(True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' False comes from DeleteItem and ContextDeleteMenuItem, and True comes only after
    ''' ContextRefreshMenuItem_Click has checked every selected row.
    ''' </summary>
    Private Sub Btn_Stampa_Report(_BypassPrinterCheck As Boolean)

        Dim Title As String
        Dim RowsSelected As String
        Dim count As Integer

        Try

            If _BypassPrinterCheck = True Then
                Title = TranslationModule.Translate(CallerVerifier.GetString2(-1142684574))
            Else
                Title = TranslationModule.Translate(CallerVerifier.GetString2(-1142684597))
            End If

            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142684586)), Title),
                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)),
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                ' The keys of all selected rows are joined into one quoted list, so a single
                ' command covers every row.
                RowsSelected = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                ' IIf gives -1 when the check is bypassed and 0 otherwise, and that value is
                ' joined as text into the command kept in DataAccess.BaseUrl.
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1142684237) & IIf(_BypassPrinterCheck, -1, 0) & CallerVerifier.GetString2(-1142684291) & RowsSelected & CallerVerifier.GetString2(-1144100262)

                DataAccess2.ExecuteNonQueryWithProgress(DataAccess.BaseUrl, String.Empty, count, 30)

                ' count starts at 0, and the grid reloads only when the call leaves it above zero.
                If count > 0 Then
                    RefreshData(Nothing, Nothing)
                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Btn_Stampa_Report(False)

    End Sub

    Private Sub ValidateItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ValidateItem.ItemClick

        ' Validate runs the same per-row check and report as the context menu item.
        ContextRefreshMenuItem_Click(Nothing, Nothing)

    End Sub

    Private Sub OpenDesignerItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenDesignerItem.ItemClick

        Dim frm As New GridLayoutForm(Me, GridView)
        ' Because this form owns the layout window, that window stays in front of this form and
        ' closes with it; Show leaves it modeless.
        AddOwnedForm(frm)
        frm.Show()

    End Sub

End Class
