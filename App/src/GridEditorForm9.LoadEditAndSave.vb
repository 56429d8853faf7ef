' Loads a schema-driven editable grid, keeps the calculated cells of the focused row in step as
' the user edits, and saves, deletes or opens other forms on request. OnFormLoad fills
' _currentRecord with column layout values and _dataSource with the query text, and then
' ReloadData fills the grid from them. RefreshGrid and SaveChanges reuse that same reload. Edits
' go through CommitCurrentRow, which posts the editor and lets ValidateRows accept or reject the
' row before SaveChanges runs. Code that writes cells shares the _isReadOnly flag with
' OnCellValueChanged, so the change event raised by each such write is skipped.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class GridEditorForm9
    Inherits DevExpress.XtraEditors.XtraForm

    'Vars

    Private Sub ApplyColumnWidths(sender As Object, e As ItemClickEventArgs) Handles ShowPreviewItem.CheckedChanged
        Try

            ' When ShowPreviewItem is checked, the three fixed-name columns get set widths;
            ' otherwise their width is 0. Any error, such as a missing column, is swallowed by the
            ' empty Catch.
            If ShowPreviewItem.Checked Then
                DataGridView.Columns("Post DPH").Width = 140
                DataGridView.Columns("Doklad DPH").Width = 150
                DataGridView.Columns("Cena D DPH").Width = 120

            Else
                DataGridView.Columns("Post DPH").Width = 0
                DataGridView.Columns("Doklad DPH").Width = 0
                DataGridView.Columns("Cena D DPH").Width = 0
            End If


        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Setup runs in a fixed order: permission check, layout values, data source, first fill,
    ''' layout applied, view options, repositories, saved layout, then the default row. A failure at
    ''' any step shows a timed alert and skips the remaining steps.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Feature 237 gates the form. When it is not allowed, the splash screen is closed
            ' before the error box appears, and the form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(237) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closeRequested = True
                Me.Close()
            End If

            GridHelper.AddDefaultComboItems(CType(ZoomEditItem.Edit, RepositoryItemComboBox))
            ZoomEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151198))

            FormLauncher.RestoreFormBounds(Me, 1100, 850)

            ' HandleInitNewRow and HandleRowStyle read their defaults and colours from
            ' _dataContext, so it must be set here.
            _dataContext = PaymentGateway2.LoadStoredResponse()

            ' If the record built for _caption has no Fields, loading stops here with an error
            ' box, before any grid setup.
            _currentRecord = DataAccess2.GetTableSchema(_caption)

            If _currentRecord.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ServiceRegistry.SetGridEditorForm9(Me)

            ' Each call pairs a grid field with a layout value inside _currentRecord. All of these
            ' calls must run before ApplyColumnLayout reads the record.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144374752), CallerVerifier.GetString2(-1144204396), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144141484), CallerVerifier.GetString2(-1144074188), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104745), CallerVerifier.GetString2(-1144099425), _currentRecord)
            GridHelper.SetColumnLayoutValue("Post DPH", CallerVerifier.GetString2(-1144887115), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144046671), _currentRecord)
            GridHelper.SetColumnLayoutValue("Doklad DPH", CallerVerifier.GetString2(-1144223305), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144597432), CallerVerifier.GetString2(-1144887162), _currentRecord)
            GridHelper.SetColumnLayoutValue("Cena D DPH", CallerVerifier.GetString2(-1144887187), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144887358), CallerVerifier.GetString2(-1144887230), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144887343), CallerVerifier.GetString2(-1144887255), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144597601), CallerVerifier.GetString2(-1144284467), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144887242), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122866), CallerVerifier.GetString2(-1144887269), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144887007), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144887034), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144597672), CallerVerifier.GetString2(-1144102471), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144887390), CallerVerifier.GetString2(-1144886559), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144887373), CallerVerifier.GetString2(-1144344629), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144887410), CallerVerifier.GetString2(-1144886832), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144887408), CallerVerifier.GetString2(-1144886907), _currentRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144230783), _currentRecord)

            ' The filter text is a fixed prefix plus _caption, and both group parts are empty.
            ' _dataSource must be built before ReloadData, which passes it to FillDataTable.
            _filterField = CallerVerifier.GetString2(-1144886590) & _caption
            _groupField = String.Empty
            _groupExpression = String.Empty
            _dataSource = DataAccess.JoinNonEmpty(_filterField, _groupField, _groupExpression)

            ReloadData()

            _rowCount = DataGridView.DataRowCount

            GridHelper.ApplyColumnLayout(DataGridView, _currentRecord, _codeList)

            ' Both arrays are sized from _codeList.Count after ApplyColumnLayout has received
            ' _codeList. SaveChanges later hands both _availableColumns and _hiddenColumns to
            ' SaveModifiedGridRows.
            _availableColumns = DataAccess.CreateBlankStrings(_codeList.Count)
            _rowStateB = DataAccess.CreateBlankStrings(_codeList.Count)

            ' ToggleAutoColumnWidth below overwrites this setting with
            ' ViewColumnsMenuItem.Checked.
            DataGridView.OptionsView.ColumnAutoWidth = True

            ' ToggleFindPanel follows ViewFilterMenuItem.Checked. Setting ShowGridItem.Checked
            ' raises CheckedChanged only when the value changes. The direct ToggleAutoFilterRow
            ' call makes the filter row match in either case.
            ToggleFindPanel(Nothing, Nothing)
            ShowGridItem.Checked = True
            ToggleAutoFilterRow(Nothing, Nothing)
            ShowFilterItem.Checked = False
            ToggleAutoColumnWidth(Nothing, Nothing)

            ConfigureRepositoryItems()
            ConfigureGridColumns(DataGridView)

            ' The saved layout loads after the columns are configured, so stored settings are
            ' applied on top of them.
            GridHelper.LoadGridLayoutForForm(Me, DataGridView)

            ' ForceInitialize builds the view and its rows now, so FocusRowByValue has rows to
            ' search.
            DataGrid.ForceInitialize()

            If _defaultValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(DataGridView, _defaultValue, _keyField)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Exit Sub

        Finally
            ' Translation runs in Finally, so the form is translated even after the early exit for
            ' a missing schema or after an error.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form and replaces the grid's DataSource with a fresh table from _dataSource.
    ''' Errors are swallowed, and Finally closes the wait form whether or not the fill succeeds.
    ''' </summary>
    Private Sub ReloadData()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' _hiddenColumns is also handed to SaveModifiedGridRows and
            ' CollectAndDeleteSelectedRows. Whatever they leave in it lasts only until the next
            ' reload.
            _hiddenColumns.Clear()

            DataGrid.DataSource = DataAccess2.FillDataTable(_dataSource, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    ''' <summary>
    ''' Focus is restored by handle, which is a position in the view, not by key. If rows are added
    ''' or removed above it during the reload, a different record ends up focused. MakeRowVisible
    ''' then scrolls to that row.
    ''' </summary>
    Public Sub RefreshGrid(sender As Object, e As ItemClickEventArgs)

        Try
            Dim index_focused As Integer = DataGridView.FocusedRowHandle
            ReloadData()
            DataGridView.FocusedRowHandle = index_focused
            DataGridView.MakeRowVisible(DataGridView.FocusedRowHandle)
        Catch
        End Try

    End Sub

    Private Sub PrintGrid(sender As Object, e As ItemClickEventArgs)
        DataGridView.ShowPrintPreview()
    End Sub

    Private Sub ToggleFindPanel(sender As Object, e As ItemClickEventArgs)

        If ViewFilterMenuItem.Checked Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If

    End Sub

    Private Sub ToggleAutoFilterRow(sender As Object, e As ItemClickEventArgs) Handles ShowGridItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = ShowGridItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor and PostEditor push the value being typed into the row. UpdateCurrentRow then
    ''' raises ValidateRow, and SaveChanges with a reload follows only when the row is accepted.
    ''' </summary>
    Private Sub CommitCurrentRow(sender As Object, e As ItemClickEventArgs)

        DataGridView.CloseEditor()
        DataGridView.PostEditor()

        If DataGridView.UpdateCurrentRow Then SaveChanges(True)

    End Sub

    ''' <summary>
    ''' Saves the modified grid rows
    ''' </summary>
    ''' <param name="reload_after_save"></param>
    Private Sub SaveChanges(ByVal reload_after_save As Boolean)


        Try
            ' RefreshItem stays disabled during the save and is enabled again in Finally, whether
            ' the save succeeds, fails or throws.
            RefreshItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, DataGridView, _caption, _filterField, _keyField, _currentRecord, _codeList, _availableColumns, _hiddenColumns, Nothing, Nothing, False) Then

                _hasChanges = True
                If reload_after_save Then RefreshGrid(Nothing, Nothing)

            End If

        Catch
        Finally

            RefreshItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Branches on the changed column's Name. Two columns trigger database lookups that fill linked
    ''' cells, one turns an entered amount into a base amount, and the others recalculate the
    ''' focused row's totals.
    ''' </summary>
    Private Sub OnCellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataGridView.CellValueChanged

        Try

            ' Code in this form sets _isReadOnly just before each SetRowCellValue call. The
            ' CellValueChanged raised by that write arrives here, clears the flag and returns, so
            ' it does not start another round of lookups.
            If _isReadOnly Then
                _isReadOnly = False
                Exit Sub
            End If

            ' Acts only when "Post DPH" holds a value. A scalar query built from that value fills
            ' the other linked column of the edited row.
            If e.Column.Name = CallerVerifier.GetString2(-1144886354) Then

                If Not AppHelper.IsNullOrEmptyValue(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("Post DPH"))) Then
                    _pageIndex = DataAccess2.ExecuteScalarInt(String.Format(CallerVerifier.GetString2(-1144886338), DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("Post DPH"))))
                    _isReadOnly = True
                    DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144216835)), _pageIndex)
                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886425) Then

                ' Two lookups run from the same cell, one filling "Post DPH" and one filling "Cena
                ' D DPH". The flag is set again before each write because each write raises its
                ' own event.
                If Not AppHelper.IsNullOrEmptyValue(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144216835)))) Then

                    _pageIndex = DataAccess2.ExecuteScalarInt(String.Format(CallerVerifier.GetString2(-1144886410), DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144216835)))))
                    _isReadOnly = True
                    DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("Post DPH"), _pageIndex)

                    _pageIndex = DataAccess2.ExecuteScalarInt(String.Format(CallerVerifier.GetString2(-1144886466), DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144216835)))))
                    _isReadOnly = True
                    DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns("Cena D DPH"), _pageIndex)

                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then

                RecalculateTotals()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886021) Then
                ' The entered value is divided by one plus the row's rate percent and rounded to
                ' 10 places, away from zero. With the rate 13 that HandleInitNewRow sets and 113
                ' entered: 113 / (1 + 13/100) = 113 / 1.13 = 100. RecalculateTotals then starts
                ' from 100.
                _baseAmount = AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(e.RowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                _adjustedAmount = Math.Round(AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + (_baseAmount / 100)), 10, MidpointRounding.AwayFromZero)

                _isReadOnly = True
                DataGridView.SetRowCellValue(e.RowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144010416)), _adjustedAmount)

                RecalculateTotals()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886072) Then
                RecalculateTotals()


            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886056) Then

                RecalculateTotals()

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886098) & ex.Message.ToString, 10000)

            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the focused row from a base amount and a rate percent. With base 100, rate 13 and
    ''' 0 in the compared column: s_dph = 100 * 13/100 = 13, s_s_dph = 100 + 13 = 113, rozdiel = 113
    ''' - 0 = 113.
    ''' </summary>
    Private Sub RecalculateTotals()

        Try

            Dim bez_dph As Decimal = 0
            Dim s_dph As Decimal = 0
            Dim s_s_dph As Decimal = 0
            Dim rozdiel As Decimal = 0

            bez_dph = AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144010416))), 8)
            s_dph = bez_dph * (AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100)
            s_s_dph = bez_dph + s_dph
            rozdiel = s_s_dph - AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144887390))), 8)

            ' The flag is raised before each of the four writes, since every SetRowCellValue fires
            ' OnCellValueChanged separately. The base amount is written back in its parsed,
            ' rounded form.
            _isReadOnly = True
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144010416)), bez_dph)

            _isReadOnly = True
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144110079)), s_dph)

            _isReadOnly = True
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144113078)), s_s_dph)

            _isReadOnly = True
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144887373)), rozdiel)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886085) & ex.Message.ToString, 10000)

            Exit Sub

        End Try

    End Sub

    Private Sub OnInvalidRow(sender As Object,
        e As InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException

        ' NoAction tells the grid to show nothing of its own when a row fails ValidateRows.
        e.ExceptionMode = ExceptionMode.NoAction

    End Sub

    ''' <summary>
    ''' Each of the seven listed columns must hold a value, and every check receives e. The
    ''' exception from the helpers is swallowed, so the checks that follow it are skipped.
    ''' </summary>
    Private Sub ValidateRows(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataGridView.ValidateRow

        Try


            Dim view As GridView = DirectCast(sender, GridView)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144374752), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144141484), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144104745), e, True)

            GridHelper.ValidateColumnNotEmpty(view, "Post DPH", e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144216835), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144010416), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144113078), e, True)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Only the Delete key acts here. The question defaults to its second button, and only Yes
    ''' deletes the selection through CollectAndDeleteSelectedRows.
    ''' </summary>
    Private Sub OnDeletePressed(sender As Object, e As KeyEventArgs) Handles DataGridView.KeyDown

        If e.KeyCode = Keys.Delete Then

            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(DataGridView, _hiddenColumns, _keyField)

                Return

            End If

        End If

    End Sub

    Private Sub OnCommitRequested(sender As Object, e As EventArgs)
        CommitCurrentRow(Nothing, Nothing)
    End Sub

    Private Sub OnSelectAllRequested(sender As Object, e As EventArgs)
        DataGridView.SelectAll()
    End Sub

    Private Sub OnClearSelectionRequested(sender As Object, e As EventArgs)
        DataGridView.ClearSelection()
    End Sub

    Private Sub AddRowCommand(sender As Object, e As ItemClickEventArgs)
        DataGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' For F7, both DeleteSelectedRows overloads accept two Nothing arguments. Visual Basic picks
    ''' the more specific ItemClickEventArgs overload, which deletes through GridHelper.
    ''' </summary>
    Private Sub OnFunctionKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowCommand(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then CommitCurrentRow(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteSelectedRows(Nothing, Nothing)
    End Sub

    Private Sub OnGridIdle(sender As Object, e As EventArgs)

    End Sub

    Private Sub OnOpenChildRequested(sender As Object, e As EventArgs)
        OpenChildForm(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' If ActivateOwnedForm reports an owned form with the given name, nothing else happens.
    ''' Otherwise a new owned PostingForm is shown with an empty argument.
    ''' </summary>
    Private Sub OpenChildForm(sender As Object, e As ItemClickEventArgs)

        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144886091)) Then
                Dim frm As New PostingForm(String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        End Try

    End Sub

    Private Sub DeleteSelectedRows(sender As Object, e As ItemClickEventArgs)

        Try
            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result <> Windows.Forms.DialogResult.Yes Then Return

            GridHelper.CollectAndDeleteSelectedRows(DataGridView, _hiddenColumns, _keyField)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Despite their names, OnSaveRequested, OnCancelRequested and OnCloseRequested do not save,
    ''' cancel or close. The first two open the record linked through one link column each, and the
    ''' last builds a print preview of the focused row's link values.
    ''' </summary>
    Private Sub OnSaveRequested(sender As Object, e As EventArgs)
        OpenLinkedRecord(CallerVerifier.GetString2(-1144598252))
    End Sub

    Private Sub OnCancelRequested(sender As Object, e As EventArgs)
        OpenLinkedRecord(CallerVerifier.GetString2(-1144597841))
    End Sub

    Private Sub OnCloseRequested(sender As Object, e As EventArgs)
        CopyFocusedRowValues()
    End Sub

End Class
