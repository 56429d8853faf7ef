' Shows the rows of a SQL query in a grid with an extra editable amount column, lets the user
' enter or bulk-set amounts, and passes the rows whose amount is above zero to another form. The
' constructor either uses the given SQL or builds one from FormLauncher.ItemCodes and the id
' number, and it looks up the value stored in _Apartment. Form1_Load then loads the data, copies
' the bar items' checked states into the grid, locks every column except the amount and formats
' it. Edits and bulk updates go through _dgdv21_DoS21, which recounts the positive amounts and
' their sum into the status bar. _watiUpdate keeps that recount from running once per cell during
' bulk updates. SelectMenuItem_Click copies the positive rows, stamped with _idNumber and
' _Apartment, into a new table, hands it to ServiceRegistry.GetRecordEditForm5().ImportTable and
' closes the form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Partial NotInheritable Class ItemGridForm5
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
    ''' <summary>
    ''' Query run by LoadData, and by every reload. It is either the constructor's strSQL or the SQL
    ''' built in the constructor.
    ''' </summary>
    Private _strSql As String
    Private _formTitle As String
    Private _fixColumns As String
    Private _numberEdit As RepositoryItemTextEdit
    ''' <summary>
    ''' Count and sum of the rows whose amount is above zero. Only _dgdv21_DoS21 recomputes them,
    ''' and it shows them in CountStatic and TotalSumItem.
    ''' </summary>
    Private _numberOfFindResult As Integer
    Private _sumOfFindResult As Decimal
    ''' <summary>
    ''' While True, _dgdv21_DoS21 returns at once. The bulk setters raise it around their loops and
    ''' then do one recount in their Finally blocks.
    ''' </summary>
    Private _watiUpdate As Boolean = False
    ''' <summary>
    ''' Both filters start empty and the constructor fills them only when it builds the SQL itself.
    ''' _linkFilter also goes into the title built in Form1_Load, so it stays empty when a caller
    ''' passes its own SQL.
    ''' </summary>
    Private _departmentFilter As String = String.Empty
    Private _linkFilter As String = String.Empty
    ''' <summary>
    ''' Copied into column data of every exported row, along with _Apartment, which is looked up
    ''' from it once in the constructor.
    ''' </summary>
    Private _idNumber As Integer
    Private _Apartment As String
#End Region

#Region "ItemGridForm5"
    ''' <summary>
    ''' The show_* flags decide each bar item's visibility through GridHelper.BoolToIndex.
    ''' Type_select and row_Select set the grid's selection options and the matching bar items'
    ''' checked states together, so the handler calls in Form1_Load reproduce the same state.
    ''' </summary>
    Public Sub New(strSQL As String, rep_time_IdNumber As Integer, Optional xSize As Integer = 1024, Optional ySize As Integer = 728, Optional Title As String = "", Optional Logo_Pic As String = "", Optional show_View As Boolean = True, Optional show_Find As Boolean = True, Optional show_GroupBy As Boolean = True, Optional show_AutoFilter As Boolean = True, Optional show_FilterEditor As Boolean = True, Optional show_MultiSelect As Boolean = True, Optional show_SelectMode As Boolean = True, Optional Type_select As Boolean = True, Optional row_Select As Boolean = True)
        InitializeComponent()

        ' An empty strSQL makes the form build its own query from the item codes and the id
        ' number. Any other value is used unchanged.
        If strSQL = String.Empty Then
            ' Code 0 opens the department filter with its own prefix. Later codes are appended
            ' with a different prefix that includes their number.
            If FormLauncher.ItemCodes(0).Length > 0 Then
                _departmentFilter = CallerVerifier.GetString2(-1144323365) & FormLauncher.ItemCodes(0) & CallerVerifier.GetString2(-1144186110)
                _linkFilter = CallerVerifier.GetString2(-1144323419)
            End If
            ' i runs from 2 to 20 but reads ItemCodes(i - 1), so indices 1 to 19 are covered and
            ' each fragment carries the 1-based position. For example, if only codes 0 and 2 are
            ' non-empty, the filter gets the first-code fragment and then one fragment numbered 3,
            ' and _linkFilter gets two fragments. If code 0 is empty, the filter starts directly
            ' with a numbered fragment.
            For i As Integer = 2 To 20
                If FormLauncher.ItemCodes(i - 1).Length > 0 Then
                    _departmentFilter &= CallerVerifier.GetString2(-1144323405) & i.ToString() & CallerVerifier.GetString2(-1144323429) & FormLauncher.ItemCodes(i - 1) & CallerVerifier.GetString2(-1144186110)
                    _linkFilter &= CallerVerifier.GetString2(-1144323419)
                End If
            Next

            ' Concatenates fixed fragments, an optional fragment added only when CodeChars(2)
            ' matches a given string, the department filter and the id number in a fixed order.
            _strSql = CallerVerifier.GetString2(-1142410827) & IIf(CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144323074), String.Empty) & CallerVerifier.GetString2(-1143286092) & CallerVerifier.GetString2(-1142410555) & CallerVerifier.GetString2(-1142410266) & CallerVerifier.GetString2(-1144322357) & CallerVerifier.GetString2(-1144322538) & CallerVerifier.GetString2(-1144322254) & CallerVerifier.GetString2(-1142410465) & CallerVerifier.GetString2(-1142410164) & _departmentFilter & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1142409952) & CallerVerifier.GetString2(-1142409266) & rep_time_IdNumber.ToString() & CallerVerifier.GetString2(-1144311538)
        Else
            _strSql = strSQL
        End If
        _idNumber = rep_time_IdNumber
        ' A scalar query keyed by the id number, run once here. Its result is written unchanged
        ' into every exported row.
        _Apartment = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) & _idNumber.ToString())
        _formTitle = Title
        _fixColumns = Logo_Pic
        ViewSubMenu.Visibility = GridHelper.BoolToIndex(show_View)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(show_Find)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(show_GroupBy)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(show_AutoFilter)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(show_FilterEditor)
        MultiSelectItem.Visibility = GridHelper.BoolToIndex(show_MultiSelect)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(show_SelectMode)

        ' The grid and the bar items get the same values here, so the menus start out showing the
        ' grid's actual selection state.
        MainView.OptionsSelection.MultiSelect = Type_select
        MultiSelectItem.Checked = Type_select
        MultiSelectModeItem.Checked = row_Select
        If row_Select Then
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
#End Region

#Region "datasource"
    ''' <summary>
    ''' Exports the positive-amount rows. The item is disabled while this runs, so repeated clicks
    ''' cannot start a second export, and Finally re-enables it on every path.
    ''' </summary>
    Private Sub SelectMenuItem_Click(sender As Object, ByVal e As EventArgs) Handles SelectMenuItem.Click
        Try
            SelectMenuItem.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Commits the cell editor first, so an amount that is still being typed is counted in
            ' the export.
            MainView.CloseEditor()
            Dim dt As New DataTable()
            dt.TableName = CallerVerifier.GetString2(-1144311272)
            ' Nine columns: integer and string pairs, with the amount last. The first column
            ' becomes the primary key below.
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1144212385), -1, False, 0, False)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144246832), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1144310804), -1, False, 0, False)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144310788), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1144301596), -1, False, 0, False)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144301578), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1144301651), -1, False, 0, False)
            DataAccess.AddStringColumn(dt, CallerVerifier.GetString2(-1144302438), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1144234618), True, String.Empty, Decimal.Zero, -1)

            ' The key is the first column, filled from the grid's hidden key column. Two rows with
            ' the same key make Rows.Add throw, which the Catch turns into a timed alert, and
            ' nothing is exported.
            dt.PrimaryKey = New DataColumn() {dt.Columns(CallerVerifier.GetString2(-1144212385))}
            Dim i As Integer
            Dim insupin As DataRow
            Dim dcst As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144234618))
            ' Data row handles 0 to DataRowCount - 1 cover only the rows that pass the view's
            ' current filter, so filtered-out rows with amounts are not exported.
            For i = 0 To MainView.DataRowCount - 1
                ' The amount column is non-null with a default of 0.0 in LoadData, so rows the
                ' user never touched are skipped here.
                If MainView.GetRowCellValue(i, dcst) > 0 Then
                    insupin = dt.NewRow()
                    insupin(CallerVerifier.GetString2(-1144212385)) = MainView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327))
                    insupin(CallerVerifier.GetString2(-1144246832)) = MainView.GetRowCellValue(i, CallerVerifier.GetString2(-1144250686))
                    insupin(CallerVerifier.GetString2(-1144310804)) = _idNumber
                    insupin(CallerVerifier.GetString2(-1144310788)) = _Apartment
                    insupin(CallerVerifier.GetString2(-1144301596)) = MainView.GetRowCellValue(i, CallerVerifier.GetString2(-1144311044))
                    insupin(CallerVerifier.GetString2(-1144301578)) = MainView.GetRowCellValue(i, CallerVerifier.GetString2(-1144311091))
                    insupin(CallerVerifier.GetString2(-1144301651)) = MainView.GetRowCellValue(i, CallerVerifier.GetString2(-1144311157))
                    insupin(CallerVerifier.GetString2(-1144302438)) = MainView.GetRowCellValue(i, CallerVerifier.GetString2(-1144311164))
                    insupin(CallerVerifier.GetString2(-1144234618)) = MainView.GetRowCellValue(i, dcst)
                    dt.Rows.Add(insupin)
                End If
            Next
            ' An empty table means no row had an amount above zero. The message is shown after
            ' closing the wait form, so the form is not covered. Return still runs Finally, which
            ' closes the wait form again and re-enables the item.
            If dt.Rows.Count = 0 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144310963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' The importing form receives the table before this form closes, and closing triggers
            ' the bounds save in RefreshForm.
            ServiceRegistry.GetRecordEditForm5().ImportTable(dt)
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028824) & ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            SelectMenuItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Stores the form's size and position on close. Form1_Load reads them back through
    ''' RestoreFormBounds.
    ''' </summary>
    Private Sub RefreshForm(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Builds a fresh table on every call, so a reload discards all amounts entered so far.
    ''' </summary>
    Private Sub LoadData()
        Dim dtb As DataTable = DataAccess2.FillDataTable(Me._strSql, CallerVerifier.GetString2(-1144099859))
        ' The amount column's type comes from a type-name string. AllowDBNull False with a 0.0
        ' default guarantees that every loaded row has a value, which the > 0 comparisons rely on.
        Dim dcst As New DataColumn(CallerVerifier.GetString2(-1144234618), Type.[GetType](CallerVerifier.GetString2(-1144185999)))
        dcst.AllowDBNull = False
        dcst.DefaultValue = 0.0
        dtb.Columns.Add(dcst)
        ' Moves the amount column to the second position, right after the first query column.
        dtb.Columns(CallerVerifier.GetString2(-1144234618)).SetOrdinal(1)
        DataGrid.DataSource = dtb.DefaultView
    End Sub

    ''' <summary>
    ''' Makes every current grid column read-only. Form1_Load must call this before re-enabling the
    ''' amount column, or the amount column would stay locked too.
    ''' </summary>
    Private Sub LockColumns()
        Dim col_8 As Integer = MainView.Columns.Count - 1
        For x33 As Integer = 0 To col_8
            MainView.Columns(x33).OptionsColumn.AllowEdit = False
        Next
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            ' When the first code character matches a given string, the user gets an error and the
            ' form is closed.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023361)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1050, 770)
            LoadData()

            MainView.OptionsBehavior.Editable = True
            MainView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True
            ' The handlers are called directly with Nothing arguments. They read only the items'
            ' Checked states, so calling them applies the states set just above or in the
            ' constructor.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            _group1_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem.Checked = True
            _autoFilter_CheckedChanged(Nothing, Nothing)
            ' These handlers copy the bar items' checked states into the grid. The constructor
            ' sets both items from its Type_select and row_Select arguments.
            _multiSelectMode_CheckedChanged(Nothing, Nothing)
            _multichose_CheckedChanged(Nothing, Nothing)
            ' Locking everything first and then unlocking only the amount column leaves it as the
            ' only editable column. It is pinned to the right and tinted so it stays visible while
            ' scrolling.
            LockColumns()
            MainView.Columns(CallerVerifier.GetString2(-1144234618)).OptionsColumn.AllowEdit = True
            MainView.Columns(CallerVerifier.GetString2(-1144234618)).Fixed = FixedStyle.Right
            MainView.Columns(CallerVerifier.GetString2(-1144234618)).AppearanceCell.BackColor = Color.LightPink
            ' The key column stays in the data and is still read by the export, the double-click
            ' lookup and the list builder, even though it is hidden.
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' The title is built from fixed fragments, an optional fragment chosen by
            ' CodeChars(2), and _linkFilter. A placeholder in it is then replaced with the current
            ' color scheme index before ApplyColumnWidths receives it.
            _formTitle = CallerVerifier.GetString2(-1142409429) & IIf(CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144320469), String.Empty) & CallerVerifier.GetString2(-1142409422) & _linkFilter
            _formTitle = _formTitle.Replace(CallerVerifier.GetString2(-1144074046), FormLauncher.ColorSchemeIndex.ToString())
            GridHelper.ApplyColumnWidths(DataGrid, MainView, Me, _formTitle, False, False)
            _fixColumns = CallerVerifier.GetString2(-1144320058)
            GridHelper.FixColumns(DataGrid, MainView, _fixColumns)

            ' number format of the amount column
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1144234618), 2)
            ' A text editor with two-digit precision is registered with the grid and then assigned
            ' to the amount column, so input and display both use two decimals.
            _numberEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            DataGrid.RepositoryItems.Add(_numberEdit)
            MainView.Columns(CallerVerifier.GetString2(-1144234618)).ColumnEdit = _numberEdit
        Catch ex As Exception
            ' Closes the wait form before the message box so the message is not hidden behind it.
            ' Finally closes it again, translates the form and centers it whether or not loading
            ' failed.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            SplashScreenManager.CloseForm(False)
            Me.CenterToScreen()
        End Try
    End Sub
#End Region

#Region "datagridview"
    '''<summary>show/hide the find panel</summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are switched together, so the find panel cannot be
        ' hidden by other means while the item is checked.
        If FindPanelItem.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub

    Private Sub _group1_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub _autoFilter_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub GridLayout_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles GridLayoutItem.ItemClick
        GridHelper.SetCustomizationVisible(MainView, True)
    End Sub

    Private Sub barButtonFilt_erEditor_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainView)
    End Sub

    ''' <summary>
    ''' Passes False as the first argument to GridHelper.SetColumnsVisibility. ShowAllColumns passes
    ''' True with the same other arguments.
    ''' </summary>
    Private Sub HideAllColumns(sender As Object, ByVal e As ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(MainView, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, ByVal e As ItemClickEventArgs) Handles ExpandGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(MainView, True, False, False)
    End Sub

    Private Sub _multiSelectMode_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub _multichose_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' Reruns the stored query into a new table. Any failure is swallowed silently, and the wait
    ''' form is always closed.
    ''' </summary>
    Private Sub Reload_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LoadData()
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        MainView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    Private Sub MainView_DoubleClick(ByVal sender As [Object], ByVal e As EventArgs) Handles MainView.DoubleClick
        ' GetDataRow returns Nothing when the focused handle is not a data row, such as a group
        ' row, so those cases do nothing.
        Dim dtrss As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
        If dtrss Is Nothing Then Return
        ' Converts the hidden key column of the focused row to an integer and passes it to the
        ' lookup grid together with this form's grid and view.
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(dtrss(CallerVerifier.GetString2(-1144101327))), DataGrid, String.Empty, Nothing, False, Nothing, MainView, Nothing, Nothing)
    End Sub

    Private Sub _Exit_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles ExitItem.ItemClick
        Me.Close()
    End Sub

    Private Sub Exitmenu_Click(sender As Object, ByVal e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub
#End Region

#Region "NumberOfFindResult"
    ''' <summary>
    ''' Recounts the rows whose amount is above zero. rowHandle21 = -1 means every row is judged by
    ''' its stored value. Any other handle means that row is judged by value instead, because during
    ''' CellValueChanging the new value is not stored yet. For example, with stored amounts 5, 0 and
    ''' 3 and row 1 being edited to 2, value is True and the count becomes 3. CellValueChanged then
    ''' recounts everything with -1.
    ''' </summary>
    Private Sub _dgdv21_DoS21(rowHandle21 As Integer, ByVal value As Boolean)
        Try
            ' Skipped while a bulk update is running, because that update does a single recount
            ' when it ends.
            If _watiUpdate Then
                Return
            End If

            ' The inner Finally writes the captions even if the loop fails partway, so the status
            ' bar then shows the partial count and sum.
            Try
                Dim o As Integer
                Dim amountColumn As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144234618))
                _numberOfFindResult = 0
                _sumOfFindResult = 0
                For o = 0 To MainView.DataRowCount - 1
                    If rowHandle21 = -1 Then
                        If MainView.GetRowCellValue(o, amountColumn) > 0 Then
                            _numberOfFindResult += 1
                            _sumOfFindResult += MainView.GetRowCellValue(o, amountColumn)
                        End If
                    ElseIf (o = rowHandle21) Then
                        If value Then
                            _numberOfFindResult += 1
                            _sumOfFindResult += MainView.GetRowCellValue(o, amountColumn)
                        End If
                    ElseIf MainView.GetRowCellValue(o, amountColumn) > 0 Then
                        _numberOfFindResult += 1
                        _sumOfFindResult += MainView.GetRowCellValue(o, amountColumn)
                    End If
                Next
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString(), 10000)
            Finally
                ' show the result
                CountStatic.Caption = _numberOfFindResult.ToString()
                TotalSumItem.Caption = _sumOfFindResult.ToString()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144462210) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fires while the value is being edited, before it is stored. Only a value above zero counts
    ''' as True.
    ''' </summary>
    Private Sub _dgdv21_CellValueChanging(ByVal sender As System.Object, ByVal e As CellValueChangedEventArgs) Handles MainView.CellValueChanging
        ' Only edits to the amount column change the totals. Edits to other columns are ignored.
        If e.Column.FieldName = CallerVerifier.GetString2(-1144234618) Then
            _dgdv21_DoS21(e.RowHandle, CDec(e.Value) > 0)
        End If
    End Sub

    Private Sub _dgdv21_CellValueChange(ByVal sender As System.Object, ByVal e As CellValueChangedEventArgs) Handles MainView.CellValueChanged
        If e.Column.FieldName = CallerVerifier.GetString2(-1144234618) Then
            ' The value is stored by now, so a full recount from the grid replaces the provisional
            ' figures from CellValueChanging.
            _dgdv21_DoS21(-1, False)
        End If
    End Sub
#End Region

#Region "select_all"
    ''' <summary>
    ''' Writes selectForAll2 into the amount column of every row that passes the current filter.
    ''' BeginUpdate holds back repainting, and _watiUpdate holds back the per-cell recount while the
    ''' loop runs.
    ''' </summary>
    Private Sub _dgdv21_Dos6666_select_all(selectForAll2 As Boolean)
        Try
            _watiUpdate = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colSelected2 As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144234618))
            DataGrid.BeginUpdate()
            Dim xy As Integer = MainView.DataRowCount - 1
            For iy As Integer = 0 To xy
                MainView.SetRowCellValue(iy, colSelected2, selectForAll2)
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461842) & ex.Message.ToString(), 10000)
        Finally
            ' EndUpdate comes before clearing _watiUpdate, and the single recount comes after it,
            ' so the totals are computed once from the final values even if the loop threw.
            DataGrid.EndUpdate()
            _watiUpdate = False
            _dgdv21_DoS21(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SelectXONGALL_Click(sender As Object, ByVal e As EventArgs) Handles FilterMenuItem.Click
        _dgdv21_Dos6666_select_all(True)
    End Sub

    Private Sub UnselectForAll_Click(sender As Object, ByVal e As EventArgs) Handles ClearMenuItem.Click
        _dgdv21_Dos6666_select_all(False)
    End Sub
#End Region

#Region "selected rows"
    ''' <summary>
    ''' Same as the select-all routine, but it writes only to the handles returned by
    ''' GetSelectedRows, so the current selection mode decides which rows change.
    ''' </summary>
    Private Sub _dgdv21_DoS23(selectForAll3 As Boolean)
        Try
            _watiUpdate = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim colSelected2 As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144234618))
            DataGrid.BeginUpdate()
            Dim selectedRows As Integer() = MainView.GetSelectedRows()
            For Each rowHandle3 As Integer In selectedRows
                MainView.SetRowCellValue(rowHandle3, colSelected2, selectForAll3)
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144026182) & ex.Message.ToString(), 10000)
        Finally
            DataGrid.EndUpdate()
            _watiUpdate = False
            _dgdv21_DoS21(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowAllMenuItem_Click(sender As Object, ByVal e As EventArgs) Handles ShowAllMenuItem.Click
        _dgdv21_DoS23(True)
    End Sub

    Private Sub MultiSelectMenuItem_Click(sender As Object, ByVal e As EventArgs) Handles MultiSelectMenuItem.Click
        _dgdv21_DoS23(False)
    End Sub
#End Region

#Region "getListNumAndListTotal"
    ''' <summary>
    ''' Clears the two caller-owned lists and refills them in parallel. Index n of each list belongs
    ''' to the same filtered row with a positive amount: its key from the hidden column and its
    ''' amount as a Decimal.
    ''' </summary>
    Private Sub _dgdv21_getListNumAndListTotal(listIdForFindResultcest As List(Of Integer), listValueForFindResultpay As List(Of Decimal))
        Try
            listIdForFindResultcest.Clear()
            listValueForFindResultpay.Clear()
            Dim colSelected3 As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144234618))
            For i3 As Integer = 0 To MainView.DataRowCount - 1
                If MainView.GetRowCellValue(i3, colSelected3) > 0 Then
                    listIdForFindResultcest.Add(CInt(MainView.GetRowCellValue(i3, CallerVerifier.GetString2(-1144101327))))
                    listValueForFindResultpay.Add(CDec(MainView.GetRowCellValue(i3, colSelected3)))
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString(), 10000)
        End Try
    End Sub
#End Region

#Region "bar actions"
    ''' <summary>
    ''' Runs the same export as the context-menu item, including the empty-table check and closing
    ''' the form.
    ''' </summary>
    Private Sub Exportmenu_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        SelectMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub Menu_SelectXONGALL_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles SelectRowsItem.ItemClick
        _dgdv21_Dos6666_select_all(True)
    End Sub

    Private Sub Menu_UnselectXONGALL_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles DeselectRowsItem.ItemClick
        _dgdv21_Dos6666_select_all(False)
    End Sub

    Private Sub SelectForAll_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles CheckRowsItem.ItemClick
        _dgdv21_DoS23(True)
    End Sub

    Private Sub Menu_UnselectForAll_Click(sender As Object, ByVal e As ItemClickEventArgs) Handles UncheckRowsItem.ItemClick
        _dgdv21_DoS23(False)
    End Sub

    ''' <summary>
    ''' Opens the focused row's record through the double-click handler, which does nothing when no
    ''' data row is focused.
    ''' </summary>
    Private Sub OpenRecord_Click(sender As Object, ByVal e As EventArgs) Handles AutoFilterMenuItem.Click
        MainView_DoubleClick(Nothing, Nothing)
    End Sub
#End Region
End Class
