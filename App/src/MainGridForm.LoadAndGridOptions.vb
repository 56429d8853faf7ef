' Sets up and drives the main grid form. The Load handler registers the form, checks a feature
' permission, applies grid options and the saved layout, and reads row colour settings.
' LoadGridData builds a query from the adpt template, binds it, and adds footer summaries and
' column editors. Toggle handlers copy bar check states onto grid view options; Load calls several
' of them once so the grid starts in step with the checks. RestoreFilterState reloads data while
' keeping find text, filters and focus. PromptSendReport runs it after its scripts succeed, and
' ValidateSelectedRows must pass every selected row before reaching PromptSendReport(True).
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class MainGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Menu items declared WithEvents so handlers can attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents GetMenuItem9 As ToolStripMenuItem
    Friend WithEvents SecondMenuItem As ToolStripMenuItem
    Friend WithEvents GetMenuItem10 As ToolStripMenuItem
    Friend WithEvents FourthMenuItem As ToolStripMenuItem
    Friend WithEvents FifthMenuItem As ToolStripMenuItem
    Friend WithEvents SixthMenuItem As ToolStripMenuItem
    Friend WithEvents SeventhMenuItem As ToolStripMenuItem
    Friend WithEvents EighthMenuItem As ToolStripMenuItem
    Friend WithEvents NinthMenuItem As ToolStripMenuItem
    Friend WithEvents TenthMenuItem As ToolStripMenuItem
    Friend WithEvents SeparatorMenuItem As ToolStripSeparator
    Friend WithEvents EleventhMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Returns the handle needed to close this overlay later; RestoreFilterState keeps it in the
    ''' overlayHandle field.
    ''' </summary>
    Private Function ShowOverlaySplash() As IOverlaySplashScreenHandle
        Return SplashScreenManager.ShowOverlayForm(Me)
    End Function

    ''' <summary>
    ''' Closes the overlay stored in overlayHandle and does nothing when that field is Nothing, so
    ''' a Finally block can call it even if the overlay was never shown.
    ''' </summary>
    Private Sub CloseOverlaySplash(ByVal tmpOverlaySplashScreenHandle As IOverlaySplashScreenHandle)
        If overlayHandle IsNot Nothing Then
            SplashScreenManager.CloseOverlayForm(overlayHandle)
        End If
    End Sub

    ''' <summary>
    ''' Undoes the MainGridForm registration made in HandleFormLoad. Errors are swallowed so that a
    ''' failure here never stops the form from closing.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetMainGridForm(Nothing)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Registers the form in the MainGridForm slot before anything else, so the registration is in place even if
    ''' a later step throws.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captured before any work so the Finally block can report the whole load time, including
        ' time spent on a failed load.
        Dim start_time As Date = Now
        Try
            ServiceRegistry.SetMainGridForm(Me)
            ' When the feature check fails, the splash is closed before the error box appears so
            ' the dialog is not covered, and then the form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(223, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(223) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' VB's And evaluates both operands; the menu item becomes visible only when the page
            ' size is positive and the dirty flag is set.
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then GetMenuItem6.Visible = True
            ' Fills the export-format combo with its default items before a translated default
            ' value is chosen, so that value is one of the listed entries.
            GridHelper.AddDefaultComboItems(DirectCast(FilterEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            FilterEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

            MainGridView.OptionsBehavior.Editable = False
            MainGridView.OptionsFind.HighlightFindResults = True

            ' Both checks are set to True, and the toggle calls below then apply the current state
            ' of every check item to the grid, whether or not the CheckedChanged events have
            ' already fired.
            ShowGridCheck.Checked = True
            ShowFooterCheck.Checked = True
            ToggleFindPanel(Nothing, Nothing)
            ToggleGroupPanel(Nothing, Nothing)
            ToggleAutoFilterRow(Nothing, Nothing)
            ToggleMultiSelectMode(Nothing, Nothing)
            ToggleMultiSelect(Nothing, Nothing)
            ' A positive value here later makes LoadGridData limit the query relative to the
            ' current auto id; zero or less makes it use the fallback text.
            SearchEditItem.EditValue = FormLauncher.StartTicks

            GridHelper.LoadGridLayoutForForm(Me, MainGridView)

            RowBackColorName = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142446373), CallerVerifier.GetString2(-1144517974)))
            RowBackColor2Name = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142446804), CallerVerifier.GetString2(-1144517974)))

            If RowBackColorName = CallerVerifier.GetString2(-1144517974) Then
                MainGridView.OptionsView.EnableAppearanceEvenRow = True
                MainGridView.OptionsView.EnableAppearanceOddRow = True
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)

        Finally
            ' The elapsed time is shown in seconds rounded to three places, for example 1.23456 s
            ' becomes "1.235".
            Dim elapsedResult As TimeSpan = Now.Subtract(start_time)
            AppHost.AppHost.AppHost().LoadTimeItem.Caption = Math.Round(elapsedResult.TotalSeconds, 3).ToString
            ' The detail panel stays visible only for the initial-copy mode; translation runs last
            ' so captions set above are translated too.
            If Not IsInitailCopy Then DetailPanel.Visible = False
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadGridData()
        Try
            ' The wait form is closed in both the Catch and the Finally block, so the error box is
            ' never hidden behind it and the form is always removed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Example: if the scalar query returns 5000 and the edit value is 200, the placeholder
            ' in adpt is replaced with "4800"; otherwise it gets a fixed fallback text.
            If SearchEditItem.EditValue > 0 Then
                autoid = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142669554))
                tbl = adpt.Replace(CallerVerifier.GetString2(-1142669149), (autoid - SearchEditItem.EditValue).ToString)
            Else
                tbl = adpt.Replace(CallerVerifier.GetString2(-1142669149), CallerVerifier.GetString2(-1144099316))
            End If
            DataAccess2.BindGridFromCode(MainGrid, tbl)
            ' Summary failures are swallowed so a problem adding a footer summary does not stop
            ' the editors and alignment below from being set up.
            Try
                GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144099987), String.Empty, 2)
                GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144028391), String.Empty, 2)
            Catch
            End Try
            Try
                ' The second group of summaries is added only when the query template contains a
                ' particular marker text.
                If adpt.Contains(CallerVerifier.GetString2(-1144235299)) Then
                    GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144235299), String.Empty, 2)
                    GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144873911), String.Empty, 2)
                    GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144681235), String.Empty, 2)
                    GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1142685442), String.Empty, 2)
                    GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1142685475), String.Empty, 2)
                End If
            Catch
            End Try

            ' Widths and fixed columns are applied after binding because the columns only exist
            ' once the data source is set.
            GridHelper.ApplyColumnWidths(MainGrid, MainGridView, Me, filters, False, False)
            GridHelper.FixColumns(MainGrid, MainGridView, crit)

            ' Each repository item is added to the grid's collection before it is assigned as a
            ' column editor.
            MainGrid.RepositoryItems.Add(_checkEditRepo)

            MainGridView.Columns(CallerVerifier.GetString2(-1144259238)).ColumnEdit = _checkEditRepo
            MainGrid.RepositoryItems.Add(memoEditRepo)

            MainGridView.Columns(CallerVerifier.GetString2(-1144211503)).ColumnEdit = memoEditRepo

            MainGridView.Columns(CallerVerifier.GetString2(-1144102885)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' AlwaysVisible keeps the find panel shown; turning the option off also hides a panel that is
    ''' already open.
    ''' </summary>
    Private Sub ToggleFindPanel(sender As Object, e As ItemClickEventArgs) Handles ShowGridCheck.CheckedChanged
        If ShowGridCheck.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub ToggleGroupPanel(sender As Object, e As ItemClickEventArgs) Handles ToggleFilterCheck.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = ToggleFilterCheck.Checked

    End Sub
    Private Sub ToggleAutoFilterRow(sender As Object, e As ItemClickEventArgs) Handles ShowFooterCheck.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = ShowFooterCheck.Checked
    End Sub
    Private Sub PrintPreview(sender As Object, e As ItemClickEventArgs)
        MainGridView.ShowPrintPreview()
        ' Each print preview is written to the log with code 10 and the caption of the grid's
        ' parent control.
        MainMenuHelper.WriteLog(10, CallerVerifier.GetString2(-1143594297) & MainGrid.Parent.Text)
    End Sub
    Private Sub ApplyEditValueFilter(sender As Object, e As ItemClickEventArgs)
        Try
            ' Export runs only when the main view is a GridView; any export error is ignored
            ' without a message.
            Dim gridViewTest As GridView = TryCast(MainGrid.MainView, GridView)
            If gridViewTest Is Nothing Then Exit Sub

            ' The text currently chosen in the filter combo, seeded at load with a translated
            ' default, is passed to the export.
            GridHelper.ExportGridView(MainGrid, gridViewTest, CStr(FilterEditItem.EditValue), False, True)

        Catch
        End Try

    End Sub

    Private Sub DrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles MainGridView.CustomDrawRowIndicator
        ' Row handles start at 0, so the first data row shows "1"; negative handles, used for
        ' group and special rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ToggleCustomizationForm(sender As Object, e As ItemClickEventArgs) Handles FooterCheck.CheckedChanged
        ' FooterCheck.CheckedChanged also runs ToggleMultiSelectMode, so one change toggles both
        ' the customization form and the selection mode.
        GridHelper.SetCustomizationVisible(MainGridView, FooterCheck.Checked)
    End Sub

    Private Sub ShowFilterEditor48(sender As Object, e As ItemClickEventArgs)
        GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub

    Private Sub CollapseAllGroups(sender As Object, e As ItemClickEventArgs)
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    Private Sub ExpandAllGroups(sender As Object, e As ItemClickEventArgs)
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    Private Sub ToggleMultiSelectMode(sender As Object, e As ItemClickEventArgs) Handles FooterCheck.CheckedChanged
        ' The caption is translated again on each change so it names the selection mode now in
        ' force.
        If FooterCheck.Checked Then
            FooterCheck.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            FooterCheck.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub ToggleMultiSelect(sender As Object, e As ItemClickEventArgs) Handles LockCheck.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = LockCheck.Checked

    End Sub

    Public Sub RestoreFilterState(sender As Object, e As ItemClickEventArgs)
        Try
            ' The overlay is closed in the outer Finally, so it goes away even if the inner
            ' handler fails or rethrows.
            overlayHandle = ShowOverlaySplash()
            Try
                ' Find text, filters and focused row are saved first because reloading data and
                ' layout replaces them.
                Dim valuetoSearch As String = Me.MainGridView.FindFilterText
                Dim filterCriteria As DevExpress.Data.Filtering.CriteriaOperator = Me.MainGridView.ActiveFilterCriteria
                Dim filterString As String = Me.MainGridView.ActiveFilterString
                Dim FocusColumn As Integer = Me.MainGridView.FocusedRowHandle

                LoadGridData()
                GridHelper.LoadGridLayoutForForm(Me, MainGridView)

                Me.MainGridView.FindFilterText = valuetoSearch
                ' Clearing and then reapplying the find filter makes the view search the freshly
                ' bound rows again.
                Me.MainGridView.ApplyFindFilter(Nothing)
                Me.MainGridView.ApplyFindFilter(valuetoSearch)

                ' Both the criteria object and the filter string are restored; the string is set
                ' second, so it is the one in force.
                Me.MainGridView.ActiveFilterCriteria = filterCriteria
                Me.MainGridView.ActiveFilterString = filterString
                ' Refills the auto-filter row editors from the restored filter so they show the
                ' active conditions.
                Me.MainGridView.GuessAutoFilterRowValuesFromFilter()

                ' Focus is restored by row handle, so after a reload that changed the rows it may
                ' land on a different record at the same position.
                Me.MainGridView.FocusedRowHandle = FocusColumn

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            End Try
        Finally
            CloseOverlaySplash(overlayHandle)
        End Try
    End Sub

    Private Sub ToggleColumnAutoWidth(sender As Object, e As ItemClickEventArgs) Handles ExtraCheck.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = ExtraCheck.Checked
    End Sub

    Private Sub ShowRowDetails(sender As Object, e As EventArgs)
        Dim oRow As System.Data.DataRow

        Try
            ' The focused row's id column is read as an Integer and passed to the detail form; any
            ' failure, for example when no data row is focused, is swallowed and nothing opens.
            oRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
            FormLauncher.OpenGridDetail(Me, CInt(oRow(CallerVerifier.GetString2(-1144101327))), MainGrid, String.Empty, Nothing, False, MainGridView, IsInitailCopy, False, _jwtEnabled)

        Catch
        End Try

    End Sub

    Private Sub ToggleFooter(sender As Object, e As ItemClickEventArgs) Handles PreviewCheck.CheckedChanged
        MainGridView.OptionsView.ShowFooter = PreviewCheck.Checked
    End Sub

    Private Sub ShowFilterDialog(sender As Object, e As EventArgs)
        FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, IsInitailCopy, IsInitailMove, _jwtEnabled)

    End Sub

    Private Sub RefreshGridData(sender As Object, e As EventArgs)
        ' Refresh does the same as opening the row details for the focused row.
        ShowRowDetails(Nothing, Nothing)
    End Sub
    Private Function ValidateLicense(strPrinterName As String) As Boolean

        Try
            ' The check runs only under the same page-size and dirty-flag condition that Load uses
            ' for the menu item; otherwise the result is False.
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then
                ' Single quotes are doubled, e.g. O'Neil becomes O''Neil, so the name stays inside
                ' the quoted literals it is placed into.
                Dim safeName As String = Replace(strPrinterName, "'", "''")
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142685508) & safeName & CallerVerifier.GetString2(-1142685571) & safeName & CallerVerifier.GetString2(-1142685608) & safeName & CallerVerifier.GetString2(-1142685638) & safeName & CallerVerifier.GetString2(-1142685670) & safeName & CallerVerifier.GetString2(-1144100262)
                Dim tmpStr As String = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                ' Any non-empty text returned is shown in an error box and makes the function
                ' return True; an exception also gives False.
                If tmpStr.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142685191)) & CallerVerifier.GetString2(-1144118488) & tmpStr & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1144833677)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
            End If
            Return False
        Catch
            Return False
        End Try
    End Function

    Private Sub ConfirmRemoveSelection(sender As Object, e As EventArgs)
        PromptSendReport(False)
    End Sub

    Private Sub ValidateSelectedRows(sender As Object, e As EventArgs)
        Dim oRow As System.Data.DataRow
        Dim kkey As String
        Try
            ' Every selected row is checked in turn; the first row that fails shows its message
            ' and ends the method, so the prompt is never reached. With no selection the loop is
            ' skipped and the prompt follows at once.
            For iRow As Integer = 0 To MainGridView.SelectedRowsCount - 1

                oRow = MainGridView.GetDataRow(MainGridView.GetSelectedRows(iRow))
                kkey = CallerVerifier.GetString2(-1142685342) & oRow(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144051193)
                If Not DataAccess2.ExecuteScalarBool(kkey) Then

                    ' For a failing row, a second query fetches text that is formatted into the
                    ' error message for that row.
                    kkey = CallerVerifier.GetString2(-1144043470) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1142685021) & oRow(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144051193)
                    kkey = DataAccess2.ExecuteScalarString(kkey)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142684779)), kkey), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            Next iRow

            PromptSendReport(True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub PromptSendReport(blnLast As Boolean)

        Try

            Dim locMessage As String

            ' The flag picks the wording of the question and, below, whether the export folder
            ' name goes into the first script.
            If blnLast Then
                locMessage = TranslationModule.Translate(CallerVerifier.GetString2(-1142684574))
            Else
                locMessage = TranslationModule.Translate(CallerVerifier.GetString2(-1142684597))
            End If

            ' The second button (No) is the default; only an explicit Yes runs the scripts, while
            ' No and Cancel do nothing.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142684586)), locMessage), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Joins the id values of the selected rows, each quoted, into one list used in the
                ' IN-style parts of both scripts.
                Dim strC As String = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                Dim tmpListKey As New List(Of String)
                tmpListKey.Add(CallerVerifier.GetString2(-1142684237) & IIf(blnLast, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142684291) & strC & CallerVerifier.GetString2(-1144100262))
                ' The second script depends on the dirty flag, so exactly two scripts are always
                ' queued.
                If DataAccess.IsDirty Then
                    tmpListKey.Add(CallerVerifier.GetString2(-1142684370) & strC & CallerVerifier.GetString2(-1144100262))
                Else
                    tmpListKey.Add(CallerVerifier.GetString2(-1142684086) & strC & CallerVerifier.GetString2(-1144100262))
                End If
                ' The grid is reloaded, keeping filters and focus, only when the script run
                ' reports success.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, tmpListKey, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    RestoreFilterState(Nothing, Nothing)
                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

    Private Sub ConfirmAndSendReport(sender As Object, e As ItemClickEventArgs)
        ' Same action as ConfirmRemoveSelection but wired to a bar item click.
        PromptSendReport(False)

    End Sub

    Private Sub ValidateSelectionClick(sender As Object, e As ItemClickEventArgs)
        ' Runs the per-row validation before any send, so this path ends in PromptSendReport(True)
        ' only if all rows pass.
        ValidateSelectedRows(Nothing, Nothing)
    End Sub

    Private Sub ReloadGridData(sender As Object, e As EventArgs)
        ' Delegates to ProcessSelected with True.
        ProcessSelected(True)
    End Sub

End Class
