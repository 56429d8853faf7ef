' Loads the grid's rows, styles its columns and links the toolbar, menu and keyboard actions to
' GridView1. LoadData builds the bound text by filling a placeholder in _captionTemplate, binds it
' to GridControl, restores column widths and fixed columns, then assigns check-box editors, cell
' colors and footer summaries to named columns. RefreshPreservingFilter wraps LoadData and puts
' back the find text, filters and focused row afterwards. Most record handlers read the focused
' DataRow, look up a linked number from its id column, and pass that number to FormLauncher.
' DeleteSelectedRows checks a feature permission and asks for confirmation, then posts the
' selected rows and refreshes once.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataGridForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Binding and layout come first, because the styling steps look up columns by name in
    ''' GridView1.Columns. If a named column is absent, the exception skips all the remaining
    ''' styling and lands in the outer Catch.
    ''' </summary>
    Private Sub LoadData()
        Try
            ' The last argument, False, means no exception is raised when a wait form is already
            ' open, for example during repeated refreshes.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A positive EditValue puts an offset from the latest sequence into the placeholder.
            ' For example, if _lastSequence is 500 and EditValue is 20, the placeholder becomes
            ' "480". A value of zero or below takes the Else branch and uses a fixed replacement
            ' string.
            If EditItem01.EditValue > 0 Then
                _lastSequence = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142669110))
                ' Replace returns a new string and leaves _captionTemplate unchanged, so every
                ' reload fills the placeholder again from the same template.
                _captionText = _captionTemplate.Replace(CallerVerifier.GetString2(-1142669149), (_lastSequence - EditItem01.EditValue).ToString())
            Else
                _captionText = _captionTemplate.Replace(CallerVerifier.GetString2(-1142669149), CallerVerifier.GetString2(-1144099316))
            End If
            ' The filled-in text is what BindGridFromCode binds to GridControl. The column layout
            ' is applied only after the binding has created the columns.
            DataAccess2.BindGridFromCode(GridControl, _captionText)
            GridHelper.ApplyColumnWidths(GridControl, GridView1, Me, _layoutFileName, False, False)
            GridHelper.FixColumns(GridControl, GridView1, _defaultLayoutName)

            ' The two columns in this group, the four sky-blue columns and the four gray columns
            ' all share the single _checkEditRepository editor instance. Each group has its own
            ' cell color.
            GridView1.Columns(CallerVerifier.GetString2(-1142669132)).ColumnEdit = _checkEditRepository
            GridView1.Columns(CallerVerifier.GetString2(-1142669201)).ColumnEdit = _checkEditRepository
            PaintColumnPink(CallerVerifier.GetString2(-1142669132))
            PaintColumnPink(CallerVerifier.GetString2(-1142669201))

            GridView1.Columns(CallerVerifier.GetString2(-1142669242)).ColumnEdit = _checkEditRepository
            GridView1.Columns(CallerVerifier.GetString2(-1142669301)).ColumnEdit = _checkEditRepository
            GridView1.Columns(CallerVerifier.GetString2(-1142668802)).ColumnEdit = _checkEditRepository
            GridView1.Columns(CallerVerifier.GetString2(-1142668889)).ColumnEdit = _checkEditRepository
            PaintColumnSkyBlue(CallerVerifier.GetString2(-1142669242))
            PaintColumnSkyBlue(CallerVerifier.GetString2(-1142669301))
            PaintColumnSkyBlue(CallerVerifier.GetString2(-1142668802))
            PaintColumnSkyBlue(CallerVerifier.GetString2(-1142668889))

            GridView1.Columns(CallerVerifier.GetString2(-1142668952)).ColumnEdit = _checkEditRepository
            GridView1.Columns(CallerVerifier.GetString2(-1142668967)).ColumnEdit = _checkEditRepository
            GridView1.Columns(CallerVerifier.GetString2(-1143380662)).ColumnEdit = _checkEditRepository
            GridView1.Columns(CallerVerifier.GetString2(-1143380735)).ColumnEdit = _checkEditRepository
            PaintColumnGray(CallerVerifier.GetString2(-1142668952))
            PaintColumnGray(CallerVerifier.GetString2(-1142668967))
            PaintColumnGray(CallerVerifier.GetString2(-1143380662))
            PaintColumnGray(CallerVerifier.GetString2(-1143380735))


            ' The footer summaries have their own Try. A failure stops the remaining summaries in
            ' these three calls, but the green columns below are still painted.
            Try
                GridHelper.AddFooterSummary(GridView1, CallerVerifier.GetString2(-1142669048), String.Empty, 2)
                GridHelper.AddFooterSummary(GridView1, CallerVerifier.GetString2(-1142668563), String.Empty, 2)
                GridHelper.AddFooterSummary(GridView1, CallerVerifier.GetString2(-1142668580), String.Empty, 2)
            Catch ex As Exception
            End Try

            ' These fifteen columns only get a green cell background. Unlike the groups above,
            ' they are given no check-box editor.
            PaintColumnGreen(CallerVerifier.GetString2(-1142668663))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668646))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668693))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668700))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668683))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668730))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668713))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668768))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668751))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668798))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668781))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668308))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668291))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668338))
            PaintColumnGreen(CallerVerifier.GetString2(-1142668321))

        Catch ex As Exception
            ' The wait form is closed before the message box so it does not sit over the error
            ' dialog. The Finally block calls CloseForm(False) again, and the False argument means
            ' a form that is already closed raises no exception.
            SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' The four Paint helpers differ only in color. Each sets AppearanceCell.BackColor, which tints
    ''' the data cells of the named column but not its header.
    ''' </summary>
    Private Sub PaintColumnPink(ByVal columnName As String)
        GridView1.Columns(columnName).AppearanceCell.BackColor = Color.Pink
    End Sub
    Private Sub PaintColumnSkyBlue(ByVal columnName As String)
        GridView1.Columns(columnName).AppearanceCell.BackColor = Color.SkyBlue
    End Sub
    Private Sub PaintColumnGray(ByVal columnName As String)
        GridView1.Columns(columnName).AppearanceCell.BackColor = Color.LightGray
    End Sub
    Private Sub PaintColumnGreen(ByVal columnName As String)
        GridView1.Columns(columnName).AppearanceCell.BackColor = Color.LightGreen
    End Sub


    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible change together. AlwaysVisible must be cleared before
    ''' HideFindPanel, otherwise the panel would stay pinned open.
    ''' </summary>
    Private Sub ToggleFindPanel(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            Call GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            Call GridView1.HideFindPanel()
        End If
    End Sub
    ''' <summary>
    ''' This handler and the other check-item handlers copy their Checked state straight onto one
    ''' view option. These are the group panel, auto filter row, multi-select, column auto width and
    ''' footer.
    ''' </summary>
    Private Sub ToggleGroupPanel(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelCheckItem.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = GroupPanelCheckItem.Checked
    End Sub
    Private Sub ToggleAutoFilterRow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub
    Private Sub ShowPrintPreview6(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GridView1.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Exporting needs the main view to be a GridView; any other view type returns without
    ''' exporting. The format string comes from ExportFormatItem.EditValue, and any failure ends
    ''' quietly with no message.
    ''' </summary>
    Private Sub ExportGridView(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim layoutView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If layoutView Is Nothing Then Return
            Call GridHelper.ExportGridView(GridControl, layoutView, CStr(ExportFormatItem.EditValue), False, True)
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Data rows show 1-based numbers in the row indicator, so handle 0 displays "1". Row handles
    ''' follow the current sort and filter, so the numbers count visible positions rather than
    ''' records. Group rows and other negative handles keep their default indicator text.
    ''' </summary>
    Private Sub DrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)

        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ApplyDisplayOption(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GridHelper.SetCustomizationVisible(GridView1, SelectionCheckItem.Checked)
    End Sub

    Private Sub ShowFilterEditor4(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)
    End Sub

    ''' <summary>
    ''' DisableViewOption and EnableViewOption differ only in the first flag passed to
    ''' SetColumnsVisibility.
    ''' </summary>
    Private Sub DisableViewOption(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub
    Private Sub EnableViewOption(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub
    ''' <summary>
    ''' Checked selects whole rows and unchecked selects cells, and the caption is replaced with the
    ''' translated text for the new state. MultiSelectMode only takes effect while
    ''' OptionsSelection.MultiSelect is on, which ToggleMultiSelect controls.
    ''' </summary>
    Private Sub ToggleSelectionMode(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectionCheckItem.CheckedChanged
        If SelectionCheckItem.Checked Then
            SelectionCheckItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            SelectionCheckItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub ToggleMultiSelect(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectCheckItem.CheckedChanged
        GridView1.OptionsSelection.MultiSelect = MultiSelectCheckItem.Checked
    End Sub
    ''' <summary>
    ''' The view state is captured before LoadData because rebinding and the layout reload replace
    ''' it. LoadLayout runs before the saved values are written back, so the saved find text and
    ''' filters override whatever the layout brings. LoadData handles its own errors, so the inner
    ''' Catch only sees failures from the restore steps. The Finally block hides the overlay in
    ''' every case.
    ''' </summary>
    Public Sub RefreshPreservingFilter(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            _overlayHandle = ShowLoadingOverlay()
            Try
                Dim findText As String = GridView1.FindFilterText
                Dim filterCriteria = GridView1.ActiveFilterCriteria
                Dim filterString As String = GridView1.ActiveFilterString
                Dim focusedHandle As Integer = GridView1.FocusedRowHandle

                Call LoadData()

                Call GridHelper.LoadGridLayoutForForm(Me, GridView1)
                GridView1.FindFilterText = findText
                ' Clearing the find filter and then applying the saved text makes the search run
                ' again against the reloaded rows, even though the text is unchanged.
                GridView1.ApplyFindFilter(Nothing)
                GridView1.ApplyFindFilter(findText)
                GridView1.ActiveFilterCriteria = filterCriteria
                GridView1.ActiveFilterString = filterString
                ' This fills the auto filter row cells from the filter just restored, so they
                ' match the active filter.
                GridView1.GuessAutoFilterRowValuesFromFilter()
                ' Focus is restored by position, not by record. If the focused handle was 5, the
                ' row now at position 5 takes focus, even if the reload changed the rows.
                GridView1.FocusedRowHandle = focusedHandle
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            End Try
        Finally
            HideLoadingOverlay(_overlayHandle)
        End Try
    End Sub
    Private Sub ToggleColumnAutoWidth(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthCheckItem.CheckedChanged
        GridView1.OptionsView.ColumnAutoWidth = AutoWidthCheckItem.Checked
    End Sub

    ''' <summary>
    ''' The record key is read from column index 0, whereas the other handlers use the named id
    ''' column. On a group row, or with no focused row, GetDataRow gives Nothing, and the Catch ends
    ''' the call with no message.
    ''' </summary>
    Private Sub OpenSelectedRecord(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Call FormLauncher.OpenGridChildForm(AppHost.AppHost.AppHost(), CInt(drv.Item(0)), GridControl, String.Empty, Nothing, False, Nothing, GridView1)

        Catch
        End Try
    End Sub
    Private Sub ToggleFooter(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterCheckItem.CheckedChanged
        GridView1.OptionsView.ShowFooter = FooterCheckItem.Checked
    End Sub

    Private Sub OpenNewItem(sender As Object, e As EventArgs)
        Call FormLauncher.OpenGridForm(Me, Nothing, Nothing, String.Empty)
    End Sub

    ''' <summary>
    ''' Double-click, the Enter key and the menu item all go through OpenSelectedRecord, so all
    ''' three open the same record.
    ''' </summary>
    Private Sub OnRowDoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Call OpenSelectedRecord(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Only a Yes answer proceeds, because No and Cancel both skip the work, and the default button
    ''' is No. The rows are posted one at a time. If a post throws, the loop stops with the earlier
    ''' posts already done, and the refresh is skipped, because the exception goes straight to the
    ''' empty Catch.
    ''' </summary>
    Private Async Sub DeleteSelectedRows(sender As Object, e As EventArgs)
        Try

            ' Feature 215 must be allowed. Otherwise the message shows the translated text, the
            ' number 215, a separator string and AppHelper.AppInfo, and the method exits before
            ' the confirmation.
            If Not MainMenuHelper.IsFeatureAllowed(215, CallerVerifier.GetString2(-1144254003)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(215) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim rowIndex As Integer
                Dim drv As DataRow
                ' Each selected row is posted using the id column, in selection order. The rows are
                ' taken before the first post, as the form takes clicks while a post is awaited.
                Dim selectedRows As DataRow() = GridView1.GetSelectedRows().Select(Function(handle) GridView1.GetDataRow(handle)).ToArray()
                For rowIndex = 0 To selectedRows.Length - 1
                    drv = selectedRows(rowIndex)
                    ' CInt fails on a DBNull id, which also ends the loop through the outer Catch.
                    Await PostingService.PostAsync(CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), False, True)
                Next

                ' One refresh after all rows are posted keeps the user's filters and focus.
                RefreshPreservingFilter(Nothing, Nothing)

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' e.Handled is never set, so the grid still receives Enter and any other key for its own
    ''' handling.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        Try
            ' Enter opens the focused record like a double-click.
            If e.KeyCode = Keys.Enter Then OpenSelectedRecord(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub OpenDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call FormLauncher.ShowExportDialog(Me)
    End Sub

    Private Sub OpenSelectedRecordFromMenu(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call OpenSelectedRecord(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' DeleteSelectedRows is an Async Sub, so this call returns at the first Await, before all the
    ''' posts and the refresh have finished.
    ''' </summary>
    Private Sub DeleteSelectedFromMenu(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call DeleteSelectedRows(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The Shown event fires once, when the form is first displayed, so this call happens only at
    ''' startup.
    ''' </summary>
    Private Sub ResetLayout(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        GridHelper.ToggleFindPanel(GridView1)
    End Sub

    ''' <summary>
    ''' As an owned form, the layout window stays above this form and closes or minimizes with it.
    ''' It is shown modeless, so the grid stays usable while it is open.
    ''' </summary>
    Private Sub OpenChildForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim layoutForm = New GridLayoutForm(Me, GridView1)
        Me.AddOwnedForm(layoutForm)
        layoutForm.Show()
    End Sub

    Private Sub SelectAllRows(sender As Object, e As EventArgs)
        GridView1.SelectAll()
    End Sub

    Private Sub ClearRowSelection(sender As Object, e As EventArgs)
        GridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' This handler passes the row's id column value directly. The handlers below first look up a
    ''' linked number with a query built from that id.
    ''' </summary>
    Private Sub OpenRecordDetails(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Call FormLauncher.OpenEntityDetail(Me, CInt(drv.Item(CallerVerifier.GetString2(-1144101327))))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The query text is joined with the row's integer id, and the result goes to
    ''' OpenLookUpSearchGrid. This handler and the next one have no zero check, so a zero result is
    ''' passed on as it is.
    ''' </summary>
    Private Sub OpenLinkedRecord(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388351) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            'Finds form with this number
            Call FormLauncher.OpenLookUpSearchGrid(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        Catch
        End Try
    End Sub

    Private Sub OpenAlternateLinkedRecord(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388405) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            Call FormLauncher.OpenLookUpSearchGrid(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A zero result shows a translated timed alert instead of opening the lookup grid.
    ''' </summary>
    Private Sub OpenLinkedDocument(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387907) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If sd = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387969)), 10000)
            Else
                Call FormLauncher.OpenLookUpSearchGrid(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the four after it share one pattern: query a linked number, show a
    ''' translated alert when it is zero, and otherwise open OpenGridDetail. They differ only in the
    ''' query prefix and the alert text.
    ''' </summary>
    Private Sub OpenLinkedItem(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388611) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If sd = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143388164)), 10000)
            Else
                Call FormLauncher.OpenGridDetail(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub

    Private Sub OpenLinkedSubItem(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387789) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If sd = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387856)), 10000)
            Else
                Call FormLauncher.OpenGridDetail(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' A failed query or an id that cannot convert to an integer ends in the empty Catch, so the
    ''' user sees neither the alert nor a form.
    ''' </summary>
    Private Sub OpenLinkedEntry(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387497) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If sd = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387605)), 10000)
            Else
                Call FormLauncher.OpenGridDetail(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub
    Private Sub OpenLinkedTask(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386669) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If sd = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386731)), 10000)
            Else
                Call FormLauncher.OpenGridDetail(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The check is against 0 only, so any other result, including a negative one, is passed to
    ''' OpenGridDetail.
    ''' </summary>
    Private Sub OpenLinkedNote(sender As Object, e As EventArgs)
        Try
            Dim drv As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim sd = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386382) & CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataAccess.Connection, 30)
            If sd = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386485)), 10000)
            Else
                Call FormLauncher.OpenGridDetail(Me, sd, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub

End Class
