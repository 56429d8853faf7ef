' Loads the events grid from a query and handles its view options and record actions from bar
' items, menus and keys. ShowGridData builds the query text, binds it, and then applies column
' widths, fixed columns, check editors, footer sums and cell colours through the four colouring
' helpers. ReloadPreservingFilters wraps that load so that the find text, the filters and the
' focused row survive a reload. Most record actions read the focused data row and pass its key, or
' a value looked up from the key, to FormLauncher. Deletion posts each selected row in turn and
' then reloads through the same preserving path.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class BarGridForm
    Inherits XtraForm

    ''' <summary>
    ''' Runs the whole load under a wait form. Binding comes first because every later step looks up
    ''' columns by name on the freshly bound view. Any failure after binding goes to the outer
    ''' Catch, so the remaining formatting steps are skipped.
    ''' </summary>
    Private Sub ShowGridData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' A positive bar value turns into an offset from a number read from the database. For
            ' example, if the scalar returns 100 and the bar holds 5, the placeholder in
            ' _ownerName becomes "95". Zero or a negative value uses a fixed replacement text
            ' instead and makes no database call.
            If EditValueItem.EditValue > 0 Then
                Me._longValue1 = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142669110))
                _resolvedText = _ownerName.Replace(CallerVerifier.GetString2(-1142669149), (Me._longValue1 - EditValueItem.EditValue).ToString)
            Else
                _resolvedText = _ownerName.Replace(CallerVerifier.GetString2(-1142669149), CallerVerifier.GetString2(-1144099316))
            End If

            ' _resolvedText is the only input to the bind. Because it is rebuilt from _ownerName
            ' on each call, earlier substitutions do not pile up.
            DataAccess2.BindGridFromCode(grid_control_notepad_events, _resolvedText)

            ' Widths are set before FixColumns so that fixing works on the sized columns. The
            ' default layout path is passed for that step.
            GridHelper.ApplyColumnWidths(grid_control_notepad_events, GridView_notepad_events, Me, _idValue, False, False)

            GridHelper.FixColumns(grid_control_notepad_events, GridView_notepad_events, _defaultLayoutPath)
            '-----Thay dổi Combobox
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142669132)).ColumnEdit = _checkEditRepository
            ' All check columns share the single _checkEditRepository. A change to that repository
            ' affects each of them.
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142669201)).ColumnEdit = _checkEditRepository

            ColorColumnPink(CallerVerifier.GetString2(-1142669132))
            ColorColumnPink(CallerVerifier.GetString2(-1142669201))

            'back color
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142669242)).ColumnEdit = _checkEditRepository
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142669301)).ColumnEdit = _checkEditRepository
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142668802)).ColumnEdit = _checkEditRepository
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142668889)).ColumnEdit = _checkEditRepository

            ColorColumnSkyBlue(CallerVerifier.GetString2(-1142669242))
            ColorColumnSkyBlue(CallerVerifier.GetString2(-1142669301))
            ColorColumnSkyBlue(CallerVerifier.GetString2(-1142668802))
            ColorColumnSkyBlue(CallerVerifier.GetString2(-1142668889))

            'check gop
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142668952)).ColumnEdit = _checkEditRepository
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1142668967)).ColumnEdit = _checkEditRepository
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1143380662)).ColumnEdit = _checkEditRepository
            GridView_notepad_events.Columns(CallerVerifier.GetString2(-1143380735)).ColumnEdit = _checkEditRepository

            ColorColumnGray(CallerVerifier.GetString2(-1142668952))
            ColorColumnGray(CallerVerifier.GetString2(-1142668967))
            ColorColumnGray(CallerVerifier.GetString2(-1143380662))
            ColorColumnGray(CallerVerifier.GetString2(-1143380735))
            ' The footer sums sit in their own Try with an empty Catch. If a sum cannot be added,
            ' it is silently dropped and the green colouring below still runs.
            Try
                GridHelper.AddFooterSummary(GridView_notepad_events, CallerVerifier.GetString2(-1142669048), String.Empty, 2)
                GridHelper.AddFooterSummary(GridView_notepad_events, CallerVerifier.GetString2(-1142668563), String.Empty, 2)
                GridHelper.AddFooterSummary(GridView_notepad_events, CallerVerifier.GetString2(-1142668580), String.Empty, 2)
            Catch
            End Try
            '----- End Thay dổi Combobox
            ColorColumnGreen(CallerVerifier.GetString2(-1142668663))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668646))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668693))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668700))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668683))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668730))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668713))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668768))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668751))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668798))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668781))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668308))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668291))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668338))
            ColorColumnGreen(CallerVerifier.GetString2(-1142668321))
        Catch ex As Exception
            ' The wait form is closed before the message box so that it cannot cover the error.
            ' With False, the repeat close in Finally does not throw when the form is already
            ' gone.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Each colouring helper changes only the cell back colour of the named column. Headers and the
    ''' other appearance settings stay untouched.
    ''' </summary>
    Private Sub ColorColumnGreen(ByVal ctv As String)
        GridView_notepad_events.Columns(ctv).AppearanceCell.BackColor = Color.LightGreen
    End Sub
    Private Sub ColorColumnGray(ByVal ctv As String)
        GridView_notepad_events.Columns(ctv).AppearanceCell.BackColor = Color.LightGray
    End Sub
    Private Sub ColorColumnSkyBlue(ByVal Name As String)
        GridView_notepad_events.Columns(Name).AppearanceCell.BackColor = Color.SkyBlue
    End Sub

    Private Sub ColorColumnPink(ByVal Name As String)
        GridView_notepad_events.Columns(Name).AppearanceCell.BackColor = Color.Pink
    End Sub

    'Tạo txt tìm kiếm
    Private Sub ToggleFindPanel(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Opening sets both AllowFindPanel and AlwaysVisible, so the panel stays shown until this
        ' item is unchecked. Unchecking clears both flags before hiding the panel.
        If barPage3FindControl.Checked Then
            GridView_notepad_events.OptionsFind.AllowFindPanel = True
            GridView_notepad_events.OptionsFind.AlwaysVisible = True
            GridView_notepad_events.ShowFindPanel()
        Else
            GridView_notepad_events.OptionsFind.AllowFindPanel = False
            GridView_notepad_events.OptionsFind.AlwaysVisible = False
            GridView_notepad_events.HideFindPanel()
        End If
    End Sub
    'Tạo group by box' rất hay
    Private Sub ToggleGroupPanel(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridView_notepad_events.OptionsView.ShowGroupPanel = barViewGroupbyBox.Checked
    End Sub
    'Địa filter cho gridview
    Private Sub ToggleAutoFilterRow(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridView_notepad_events.OptionsView.ShowAutoFilterRow = barViewFilterBar.Checked
    End Sub

    Private Sub ShowPrintPreview(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridView_notepad_events.ShowPrintPreview()
    End Sub

    Private Sub ApplyNamedLayout(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            ' The work runs only when the main view is a GridView. The combo's current value is
            ' passed as text, and any error is swallowed without a message.
            Dim ctv As GridView = TryCast(grid_control_notepad_events.MainView, GridView)
            If ctv Is Nothing Then
                Return
            End If
            GridHelper.ExportGridView(grid_control_notepad_events, ctv, CStr(comboBarEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    'Tạo Đánh STT Dựa theo Kết quả lọc
    Private Sub DrawRowIndicatorNumber(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView_notepad_events.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Only data rows with a handle of 0 or more are numbered, from one. For example, handle 0
        ' shows "1" and handle 4 shows "5". Group rows and other negative handles keep their
        ' default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If

    End Sub

    ''' <summary>
    ''' This runs on every change to ctvMultiSelect's checked state. ToggleMultiSelectMode reads the
    ''' same flag.
    ''' </summary>
    Private Sub ToggleGridOption(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ctvMultiSelect.CheckedChanged
        GridHelper.SetCustomizationVisible(GridView_notepad_events, ctvMultiSelect.Checked)
    End Sub

    Private Sub ShowFilterEditor(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' The editor opens on the second column, or on none when the grid has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView_notepad_events)
    End Sub

    ''' <summary>
    ''' The two visibility handlers differ only in the first flag, False here and True in
    ''' EnableViewOptions.
    ''' </summary>
    Private Sub DisableViewOptions(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridHelper.SetColumnsVisibility(GridView_notepad_events, False, False, False)
    End Sub

    Private Sub EnableViewOptions(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridHelper.SetColumnsVisibility(GridView_notepad_events, True, False, False)
    End Sub

    Private Sub ToggleMultiSelectMode(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Checked switches to whole-row selection and unchecked switches to cell selection. Each
        ' branch sets a translated caption to match the new mode.
        If ctvMultiSelect.Checked = True Then
            ctvMultiSelect.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView_notepad_events.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            ctvMultiSelect.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView_notepad_events.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub ToggleMultiSelect(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridView_notepad_events.OptionsSelection.MultiSelect = barPage3MultiSelect.Checked
    End Sub

    Public Sub ReloadPreservingFilters(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            ' The overlay handle is stored in a field, and Finally closes it even when the reload
            ' or restore fails. ShowGridData also shows its own wait form inside this one.
            _splashHandle = CreateOverlayHandle()
            Try
                ' Find text, both filter forms and the focused handle must be read before
                ' ShowGridData, because rebinding and loading the layout reset them.
                Dim strText = GridView_notepad_events.FindFilterText, FilterCriteria = GridView_notepad_events.ActiveFilterCriteria, ActiveFilterString = GridView_notepad_events.ActiveFilterString, RowHandle = GridView_notepad_events.FocusedRowHandle
                ShowGridData()
                GridHelper.LoadGridLayoutForForm(Me, GridView_notepad_events)
                GridView_notepad_events.FindFilterText = strText
                ' Clearing the find filter and then applying the saved text makes the grid run the
                ' search again on the new data, even if the text is unchanged.
                GridView_notepad_events.ApplyFindFilter(Nothing)
                GridView_notepad_events.ApplyFindFilter(strText)
                GridView_notepad_events.ActiveFilterCriteria = FilterCriteria
                ' The criteria object is restored first and the filter string second, so the
                ' string is the last value applied.
                GridView_notepad_events.ActiveFilterString = ActiveFilterString
                'chuyen doi dang loc or va du lieu trong co'
                GridView_notepad_events.GuessAutoFilterRowValuesFromFilter()
                ' Focus is restored by handle, not by record. If the reload adds or removes rows,
                ' the same position may show a different record.
                GridView_notepad_events.FocusedRowHandle = RowHandle
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            End Try
        Finally
            CloseOverlayHandle(_splashHandle)
        End Try
    End Sub

    Private Sub ToggleColumnAutoWidth(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridView_notepad_events.OptionsView.ColumnAutoWidth = barPage3AutoWidth.Checked
    End Sub

    Private Sub OpenRecordDetail(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' With no focused data row, this throws. The Catch shows the error and nothing opens.
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            ' The detail form is opened under the application host form, not this one. The record
            ' id is read from the first column of the row and converted to Integer.
            FormLauncher.OpenGridChildForm(CType(AppHost.AppHost.AppHost(), XtraForm), CInt(row(0)), grid_control_notepad_events, String.Empty, Nothing, False, Nothing, GridView_notepad_events)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ToggleFooter(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        GridView_notepad_events.OptionsView.ShowFooter = barPage3ShowFooter.Checked
    End Sub

    Private Sub OpenLookupDialog(sender As Object, e As EventArgs)
        FormLauncher.OpenGridForm(Me, Nothing, Nothing, String.Empty)
    End Sub

    Private Sub OpenRecordFromMenu(sender As Object, e As EventArgs)
        OpenRecordDetail(Nothing, Nothing)
    End Sub

    Private Async Sub DeleteSelectedRecords(sender As Object, e As EventArgs)
        Try
            ' Feature 215 is checked first. A denied user sees the feature number and the
            ' application info, and nothing is deleted.
            If MainMenuHelper.IsFeatureAllowed(215, CallerVerifier.GetString2(-1144254003)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 215 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Only Yes continues. No is the default button, and both No and Cancel leave the rows
            ' as they are.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Every selected row is posted by its key column. The rows are taken before the
                ' first post, as the form takes clicks while a post is awaited. Errors stop the
                ' loop and are shown, which also skips the reload.
                Dim selectedRows As DataRow() = GridView_notepad_events.GetSelectedRows().Select(Function(handle) GridView_notepad_events.GetDataRow(handle)).ToArray()
                For sd = 0 To selectedRows.Length - 1
                    Dim row As DataRow = selectedRows(sd)
                    Await PostingService.PostAsync(CInt(row(CallerVerifier.GetString2(-1144101327))), False, True)
                Next sd
                ' The reload comes after every post has finished, and it keeps the user's find
                ' text, filters and focused position.
                ReloadPreservingFilters(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Only Enter opens the record. Errors from opening are shown by OpenRecordDetail.
    ''' </summary>
    Private Sub OpenRecordOnEnter(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                OpenRecordDetail(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    Private Sub RunFormAction(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        FormLauncher.ShowExportDialog(Me)
    End Sub

    Private Sub OpenRecordFromBar(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        OpenRecordDetail(Nothing, Nothing)
    End Sub

    Private Sub DeleteRecordFromBar(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        DeleteSelectedRecords(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shown fires only on the first display, so GridHelper.ToggleFindPanel runs once per form
    ''' instance.
    ''' </summary>
    Private Sub ResetViewState(sender As Object, e As EventArgs) Handles Me.Shown
        GridHelper.ToggleFindPanel(GridView_notepad_events)
    End Sub

    Private Sub OpenOwnedChildForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' The form is added as an owned form of this one before it is shown, so by WinForms rules
        ' it stays above this form and closes or minimizes with it. It receives this form and its
        ' grid view.
        Dim lF As New GridLayoutForm(Me, GridView_notepad_events)
        AddOwnedForm(lF)
        lF.Show()
    End Sub

    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As EventArgs) Handles TümünüSeçToolStripMenuItem.Click
        GridView_notepad_events.SelectAll()
    End Sub

    Private Sub ClearRowSelection(ByVal sender As Object, ByVal e As EventArgs)
        GridView_notepad_events.ClearSelection()
    End Sub

    Private Sub OpenRecordEditor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            FormLauncher.OpenEntityDetail(Me, CInt(row(CallerVerifier.GetString2(-1144101327))))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The key of the focused row is appended to a fixed query that runs on the shared connection
    ''' with a 30-second timeout. The integer result is opened in the lookup grid without any check.
    ''' Any failure, such as no focused row, is swallowed and nothing opens.
    ''' </summary>
    Private Sub RunPrimaryAction(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388351) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            FormLauncher.OpenLookUpSearchGrid(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same path as RunPrimaryAction and differs only in the query that is run.
    ''' </summary>
    Private Sub RunSecondaryAction(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388405) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            FormLauncher.OpenLookUpSearchGrid(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The integer result is compared with Nothing, which for an Integer means 0. For example, a
    ''' result of 0 shows a translated alert for 10 seconds, and 42 opens the lookup grid for 42.
    ''' Errors are swallowed without a message.
    ''' </summary>
    Private Sub RunTertiaryAction(sender As Object, e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387907) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            If rowIndex = Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387969)), 10000)
            Else
                FormLauncher.OpenLookUpSearchGrid(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same zero check as RunTertiaryAction. A found value opens in the grid detail
    ''' form instead of the lookup grid, and a result of 0 shows this action's own alert for 10
    ''' seconds.
    ''' </summary>
    Private Sub RunQuaternaryAction(sender As Object, e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143388611) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            If rowIndex = Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143388164)), 10000)
            Else
                FormLauncher.OpenGridDetail(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This is the same as RunQuaternaryAction, but with a different query and a different alert
    ''' text.
    ''' </summary>
    Private Sub RunQuinaryAction(sender As Object, e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387789) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            If rowIndex = Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387856)), 10000)
            Else
                FormLauncher.OpenGridDetail(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This is the same as RunQuaternaryAction, but with a different query and a different alert
    ''' text.
    ''' </summary>
    Private Sub RunSenaryAction(sender As Object, e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143387497) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            If rowIndex = Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143387605)), 10000)
            Else
                FormLauncher.OpenGridDetail(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This is the same as RunQuaternaryAction, but with a different query and a different alert
    ''' text.
    ''' </summary>
    Private Sub RunSeptenaryAction(sender As Object, e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386669) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            If rowIndex = Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386731)), 10000)
            Else
                FormLauncher.OpenGridDetail(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This is the same as RunQuaternaryAction, but with a different query and a different alert
    ''' text.
    ''' </summary>
    Private Sub RunOctonaryAction(sender As Object, e As EventArgs)
        Try
            Dim row As DataRow = GridView_notepad_events.GetDataRow(GridView_notepad_events.FocusedRowHandle)
            Dim rowIndex As Integer = DataAccess.QueryIntOnConnection(CallerVerifier.GetString2(-1143386382) & row(CallerVerifier.GetString2(-1144101327)), DataAccess.Connection, 30)
            If rowIndex = Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143386485)), 10000)
            Else
                FormLauncher.OpenGridDetail(Me, rowIndex, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            End If
        Catch
        End Try
    End Sub

End Class
