' Shows the result of the SQL query handed to the constructor in a read-only DevExpress grid, with
' bar and popup-menu items that switch grid options and open related forms for the focused or
' selected rows. The constructor stores the query and sets item visibility and selection flags.
' Load binds the grid, syncs grid options to the check items, and adds summaries, column setup and
' the saved layout. ReloadData reruns the same query while keeping find text, filters and focused
' row, and EndALL calls it after its batch scripts succeed. CheckIQSet and ShowChartPreview both
' write their query into the shared DataAccess.ControlTypeName before using it.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

''' <summary>
''' Record list window over the query passed in. ServiceRegistry points to this form from
''' Load until FormClosed.
''' </summary>
Public NotInheritable Class RecordGridForm25
    ''' <summary>
    ''' Set once in the constructor and bound by both Load and ReloadData, so every reload reruns
    ''' exactly this query.
    ''' </summary>
    Private _sql As String
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnWidths during Load.
    ''' </summary>
    Private _code As String
    ''' <summary>
    ''' Passed to GridHelper.FixColumns during Load.
    ''' </summary>
    Private _mail As String
    Private _gridviewBase As DevExpress.XtraGrid.Views.Base.BaseView
    Private _gridcolumn As GridColumn
    ''' <summary>
    ''' One memo editor with a vertical scroll bar, registered with the grid in Load and set as the
    ''' editor of a single column, so that column's text shows on several lines.
    ''' </summary>
    Dim memo As New RepositoryItemMemoEdit With {
        .ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    }

    ''' <param name="sql">Sql directive</param>
    ''' <param name="caption">caption of box</param>
    ''' <param name="largeur">width of box</param>
    ''' <param name="hauteur">height of box</param>
    Public Sub New(sql As String, caption As String, Optional largeur As Integer = 1024, Optional hauteur As Integer = 728, Optional code As String = "", Optional mail As String = "", Optional actmore As Boolean = True, Optional actreverse As Boolean = True, Optional actinvoice As Boolean = True, Optional actjournal As Boolean = True, Optional actnew As Boolean = True, Optional acttrash As Boolean = True, Optional actsearch As Boolean = True, Optional actmulti As Boolean = True, Optional actsingle As Boolean = True)
        InitializeComponent()
        ' InitializeComponent has to run before this point because every bar item and GridView
        ' used below is created there.
        _sql = sql
        Me.Text = caption
        _code = code
        _mail = mail
        ' Each visibility flag drives one bar item through BoolToIndex, and the pairing goes by
        ' position, not by name. For example, actreverse controls BtMore, the find-panel toggle,
        ' and actnew controls BtRecordSearch, the filter editor.
        BarSubItem1.Visibility = GridHelper.BoolToIndex(actmore)
        BtMore.Visibility = GridHelper.BoolToIndex(actreverse)
        BtBarShowCurrent.Visibility = GridHelper.BoolToIndex(actinvoice)
        BtBarDueDate.Visibility = GridHelper.BoolToIndex(actjournal)
        BtRecordSearch.Visibility = GridHelper.BoolToIndex(actnew)
        BtBarAllowEditing.Visibility = GridHelper.BoolToIndex(acttrash)
        BtBarAlwaysShowHorzBar.Visibility = GridHelper.BoolToIndex(actsearch)
        ' Load later calls SelectionModeCheckedChanged and MultiSelectCheckedChanged, which set
        ' MultiSelectMode and MultiSelect again from the check items, so the check items are set to
        ' match.
        BtBarAllowEditing.Checked = actmulti
        BtBarAlwaysShowHorzBar.Checked = actsingle
        ' The grid options are also set directly here, so the grid matches the flags before Load
        ' runs.
        GridView.OptionsSelection.MultiSelect = actmulti
        If actsingle Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' RestoreFormBounds gets the requested size, which is 1024 by 728 when the caller leaves
        ' it out.
        FormLauncher.RestoreFormBounds(Me, largeur, hauteur)
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing and otherwise doubles every single quote, so O'Neil
    ''' becomes O''Neil and can sit inside a quoted SQL literal built by concatenation. A DBNull
    ''' cell also gives an empty string, because its ToString is empty.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        If value Is Nothing Then Return String.Empty
        Return value.ToString().Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the window bounds and then clears the registry entry, so ServiceRegistry does not keep
    ''' pointing at a closed form.
    ''' </summary>
    Private Sub SaveBounds(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetRecordGridForm25(Nothing)
    End Sub

    ''' <summary>
    ''' The order of steps matters. The form is registered first, then permissions are checked, then
    ''' the data is bound, then grid options and column settings are applied, and the saved layout
    ''' comes last.
    ''' </summary>
    Private Sub NewForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetRecordGridForm25(Me)

            ' If feature 221 is not allowed, the splash screen is closed, an error quoting the
            ' feature number is shown, and Close is requested.
            If MainMenuHelper.IsFeatureAllowed(221, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(221) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            ' poMenuUnread, which opens ShowChartPreview, is shown only under the same condition
            ' CheckIQSet uses to run its query.
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then poMenuUnread.Visible = True

            ' The combo gets its default items and a translated default value. ExportView later
            ' passes that value to ExportGridView.
            GridHelper.AddDefaultComboItems(BarEditItem1.Edit)
            BarEditItem1.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

            ' Fills GridControl from _sql. GridView's columns exist only after this call, so the
            ' column-based steps below have to come after it.
            DataAccess2.BindGridFromCode(GridControl, _sql)

            ' The grid is read-only. Records are opened in other forms through OpenRecord and the
            ' menu handlers.
            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True

            ' The find panel and the auto-filter row start switched on.
            BtMore.Checked = True
            BtBarDueDate.Checked = True
            ' The handlers are called directly so that every grid option matches its check item,
            ' whether or not setting Checked above raised CheckedChanged.
            FindPanelCheckedChanged(Nothing, Nothing)
            UpdateGroupPanel(Nothing, Nothing)
            AutoFilterRowCheckedChanged(Nothing, Nothing)
            SelectionModeCheckedChanged(Nothing, Nothing)
            MultiSelectCheckedChanged(Nothing, Nothing)

            ' Adds three footer summaries, one per named column, all with the same mode argument.
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144149300), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144149295), String.Empty, 2)
            GridHelper.AddFooterSummary(GridView, CallerVerifier.GetString2(-1144357670), String.Empty, 2)
            ' Column widths use _code and column fixing uses _mail.
            GridHelper.ApplyColumnWidths(GridControl, GridView, Me, _code, False, False)
            GridHelper.FixColumns(GridControl, GridView, _mail)

            ' The memo item is added to the grid's repository so the grid owns it, and then it is
            ' assigned to one column by name.
            Me.GridControl.RepositoryItems.Add(memo)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144211503)).ColumnEdit = memo

            ' This runs after all column setup. Any exception in an earlier step jumps to the
            ' Catch and skips this call.
            GridHelper.LoadGridLayoutForForm(Me, GridView)

        Catch ex As Exception
            ' Load errors are not raised to the caller; they appear as a timed alert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' failed.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' When checked, the find panel is allowed, kept visible and shown. When unchecked, it is
    ''' disallowed and hidden.
    ''' </summary>
    Private Sub FindPanelCheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BtMore.CheckedChanged
        If BtMore.Checked = True Then

            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub
    Private Sub UpdateGroupPanel(sender As Object, e As ItemClickEventArgs) Handles BtBarShowCurrent.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = BtBarShowCurrent.Checked
    End Sub
    Private Sub AutoFilterRowCheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BtBarDueDate.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = BtBarDueDate.Checked
    End Sub
    ''' <summary>
    ''' Opens the print preview and writes a log entry of type 10 that includes the caption of the
    ''' grid's parent.
    ''' </summary>
    Private Sub PrintPreviewButtonItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtClose.ItemClick
        GridView.ShowPrintPreview()
        MainMenuHelper.WriteLog(10, CallerVerifier.GetString2(-1143594297) + GridControl.Parent.Text)
    End Sub
    ''' <summary>
    ''' Exports only when the main view is a GridView; any other view type returns without doing
    ''' anything. Export errors are swallowed without a message.
    ''' </summary>
    Private Sub ExportView(sender As Object, ByVal e As ItemClickEventArgs) Handles BtRecordFocus.ItemClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then
                Return
            End If
            GridHelper.ExportGridView(GridControl, view, CStr(BarEditItem1.EditValue), False, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Numbers data rows from 1 in the row indicator, so handle 0 shows "1" and handle 41 shows
    ''' "42". Negative handles, such as group rows, keep their default text.
    ''' </summary>
    Private Sub ProjectTasksBase_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim gridView1 As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ShowColumnCustomization(sender As Object, e As ItemClickEventArgs) Handles BtRecordAction.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub
    Private Sub Filter(sender As Object, e As ItemClickEventArgs) Handles BtRecordSearch.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub
    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles BtBarImportGrid.ItemClick
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub
    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles BtBarExportGrid.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub
    ''' <summary>
    ''' Checked means row selection and unchecked means cell selection. The caption switches between
    ''' two translated texts to match.
    ''' </summary>
    Private Sub SelectionModeCheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BtBarAlwaysShowHorzBar.CheckedChanged
        If BtBarAlwaysShowHorzBar.Checked = True Then
            BtBarAlwaysShowHorzBar.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            BtBarAlwaysShowHorzBar.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MultiSelectCheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BtBarAllowEditing.CheckedChanged
        GridView.OptionsSelection.MultiSelect = BtBarAllowEditing.Checked
    End Sub
    ''' <summary>
    ''' This handler is public and is also called after EndALL succeeds. It saves the find text,
    ''' both forms of the active filter and the focused row handle. It then rebinds, reloads the
    ''' saved layout and puts the saved view state back.
    ''' </summary>
    Public Sub ReloadData(sender As Object, e As ItemClickEventArgs) Handles BtHelp.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)


            ' The state is read before rebinding because binding and reloading the layout can
            ' replace it.
            Dim FindFilter As String = GridView.FindFilterText
            Dim TheCriteria As CriteriaOperator = GridView.ActiveFilterCriteria
            Dim ActiveFilterString As String = GridView.ActiveFilterString
            Dim RowSelectedAtThisTime As Integer = GridView.FocusedRowHandle
            DataAccess2.BindGridFromCode(GridControl, _sql)
            GridHelper.LoadGridLayoutForForm(Me, GridView)

            'Here I make sure that the finds ar there after the next part of apply and AutoFilterRow
            GridView.FindFilterText = FindFilter
            ' Clearing the find filter and then applying it again forces it to be evaluated
            ' against the new rows.
            GridView.ApplyFindFilter(Nothing)
            GridView.ApplyFindFilter(FindFilter)

            'Reapply the autofilterrowvalue after the execution
            GridView.ActiveFilterCriteria = TheCriteria
            ' The filter string is assigned after the criteria, so when both are present the
            ' string is what finally applies. GuessAutoFilterRowValuesFromFilter then refills the
            ' auto-filter row cells from that filter.
            GridView.ActiveFilterString = ActiveFilterString
            GridView.GuessAutoFilterRowValuesFromFilter()

            ' The handle is a position in the view, so if the rows changed, the focus goes to
            ' whichever row now has that handle.
            GridView.FocusedRowHandle = RowSelectedAtThisTime

        Catch
        Finally
            ' The wait form is closed in Finally, so errors swallowed above cannot leave it open.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ColumnAutoWidthCheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BtBarResetGrid.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = BtBarResetGrid.Checked
    End Sub
    ''' <summary>
    ''' Passes the first column of the focused row to ShowGridExportDialog. With no focused data
    ''' row, GetDataRow returns Nothing, Row(0) throws, and the empty Catch turns the action into a
    ''' no-op.
    ''' </summary>
    Private Sub OpenRecord(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            Dim Row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            FormLauncher.ShowGridExportDialog(Me, Row(0), GridControl, String.Empty, Nothing, False, Nothing, GridView)
        Catch
        End Try
    End Sub

    Private Sub FooterCheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BtBarGridFooter.CheckedChanged
        GridView.OptionsView.ShowFooter = BtBarGridFooter.Checked
    End Sub
    Private Sub ShowExport(sender As Object, e As EventArgs) Handles PoMenuReadOnly.Click
        FormLauncher.ShowExportDialog(Me)
    End Sub
    Private Sub OpenFromMenu(sender As Object, e As EventArgs) Handles poMenuSelectAll.Click
        OpenRecord(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Returns True when the row with this key must be skipped. A query is built with the escaped
    ''' key inserted five times and stored in the shared DataAccess.ControlTypeName. Any non-empty
    ''' result is shown in an error message.
    ''' </summary>
    Private Function CheckIQSet(ByVal Invoice As String) As Boolean
        Try
            ' The check runs only when PageSize is positive and DataAccess.IsDirty is set;
            ' otherwise the row always passes.
            If FormLauncher.PageSize > 0 And DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144833912) + SqlText(Invoice) + CallerVerifier.GetString2(-1144833970) + SqlText(Invoice) + CallerVerifier.GetString2(-1144834002) + SqlText(Invoice) + CallerVerifier.GetString2(-1144834033) + SqlText(Invoice) + CallerVerifier.GetString2(-1144833556) + SqlText(Invoice) + CallerVerifier.GetString2(-1144100262)
                Dim result As String = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                If result.Length > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144833598)) + CallerVerifier.GetString2(-1144118488) + result + CallerVerifier.GetString2(-1144108132) + TranslationModule.Translate(CallerVerifier.GetString2(-1144833677)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
            End If
            Return False
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs a batch over every selected row once the permission check passes and the user answers
    ''' Yes. No is the default button, and No or Cancel leave everything unchanged.
    ''' </summary>
    Private Sub EndALL(sender As Object, e As EventArgs) Handles poMenuEndAll.Click
        Try
            If MainMenuHelper.IsFeatureAllowed(5, CallerVerifier.GetString2(-1144254003)) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(221) + CallerVerifier.GetString2(-1144108132) + AppHelper.SupportText, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Dim Row As DataRow
                Dim Taxes As New List(Of String)
                Dim i As Integer
                Dim selectedRowsHnd As New List(Of Integer)
                ' Each selected row that passes CheckIQSet adds three scripts keyed on its escaped
                ' key column. It also adds its id from a second column to selectedRowsHnd once,
                ' with duplicates skipped. With three selected rows of which one is flagged, six
                ' scripts and at most two ids result.
                For i = 0 To GridView.SelectedRowsCount - 1
                    Row = GridView.GetDataRow(GridView.GetSelectedRows()(i))
                    If CheckIQSet(CStr(Row(CallerVerifier.GetString2(-1144101327)))) = True Then Continue For
                    If selectedRowsHnd.Contains(CInt(Row(CallerVerifier.GetString2(-1144118778)))) = False Then selectedRowsHnd.Add(CInt(Row(CallerVerifier.GetString2(-1144118778))))
                    ' The first script of each row has one of two forms, chosen by
                    ' DataAccess.IsDirty.
                    If DataAccess.IsDirty Then
                        Taxes.Add(CallerVerifier.GetString2(-1144823873) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144155616) & CallerVerifier.GetString2(-1142658103) & CallerVerifier.GetString2(-1142658150) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262))
                    Else
                        Taxes.Add(CallerVerifier.GetString2(-1142658181) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262))
                    End If
                    Taxes.Add(CallerVerifier.GetString2(-1144833843) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262))
                    Taxes.Add(CallerVerifier.GetString2(-1142657926) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262))

                Next
                ' The log entry, the id processing and the reload happen only when
                ' RunScriptsWithProgressAndSql reports success. The progress bar and the search
                ' item are passed in for it to use.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, Taxes, 30, Nothing, 2, False, BtBarCurrentSearchwithInGrid, String.Empty, BarProgressBar1, True, String.Empty) Then
                    MainMenuHelper.WriteLog(9, String.Empty)
                    SalesReports.ProcessIdsWithProgress(selectedRowsHnd, Nothing)
                    ReloadData(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Enter opens the focused record the same way a double-click does.
    ''' </summary>
    Private Sub pressKey(sender As Object, e As KeyEventArgs) Handles GridView.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then OpenRecord(Nothing, Nothing)
        Catch
        End Try
    End Sub
    Private Sub ShowExportBar(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        FormLauncher.ShowExportDialog(Me)
    End Sub
    Private Sub OpenFromBar(sender As Object, e As ItemClickEventArgs) Handles BtBarPropose.ItemClick
        OpenRecord(Nothing, Nothing)
    End Sub
    Private Sub EndAllBar(sender As Object, e As ItemClickEventArgs) Handles BtBarAssign.ItemClick
        EndALL(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Once the form is visible, the find panel is toggled through GridHelper.
    ''' </summary>
    Private Sub ShownForm(sender As Object, e As EventArgs) Handles MyBase.Shown
        GridHelper.ToggleFindPanel(GridView)
    End Sub
    ''' <summary>
    ''' Each click creates a new, non-modal layout form owned by this form, which receives this grid
    ''' view.
    ''' </summary>
    Private Sub OpenGridLayoutForm(sender As Object, e As ItemClickEventArgs) Handles BtBarClose.ItemClick
        Dim Variable As New GridLayoutForm(Me, GridView)
        Me.AddOwnedForm(Variable)
        Variable.Show()
    End Sub
    Private Sub SelectAllRows(sender As Object, e As EventArgs) Handles poMenuAssign.Click
        GridView.SelectAll()
    End Sub
    Private Sub ClearRowSelection(sender As Object, e As EventArgs) Handles poMenuClose.Click
        GridView.ClearSelection()
    End Sub
    ''' <summary>
    ''' Passes the focused row's value from one named column, together with that column's name.
    ''' Errors are swallowed.
    ''' </summary>
    Private Sub OpenLookUpSearch(sender As Object, e As EventArgs) Handles poMenuPropose.Click
        Try
            FormLauncher.OpenLookUpSearchGrid(Me, GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1143849530))), Nothing, String.Empty, Nothing, False, Nothing, GridView, Nothing, CallerVerifier.GetString2(-1143849530), Nothing)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Joins the key values of the selected rows into one quoted list. An empty list only shows a
    ''' warning.
    ''' </summary>
    Private Sub OpenBatchProcessForm(sender As Object, e As EventArgs) Handles poMenuRead.Click
        Try
            Try
                Dim SqlTotal As String = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                If SqlTotal.Length > 0 Then
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    ' If an owned form with that name is already open, it is activated instead of
                    ' opening a second one.
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143630176)) Then
                        Dim Variable As New BatchProcessForm4(SqlTotal)
                        Me.AddOwnedForm(Variable)
                        Variable.Show()
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch
            Finally
                ' CloseForm(False) does not throw when no wait form is showing, so this Finally
                ' also works on the warning path, where none was opened.
                SplashScreenManager.CloseForm(False)
            End Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Builds a query with the focused row's escaped key inserted five times, stores it in
    ''' DataAccess.ControlTypeName and opens the chart preview with it. The menu item is visible
    ''' only under the condition checked in Load.
    ''' </summary>
    Private Sub ShowChartPreview(sender As Object, e As EventArgs) Handles poMenuUnread.Click
        Try
            Dim Row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144845912) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144833970) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) &
                CallerVerifier.GetString2(-1144834002) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144834033) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) &
                CallerVerifier.GetString2(-1144833556) & SqlText(Row(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144051193)
            FormLauncher.OpenChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144845957), DataAccess.ControlTypeName)
        Catch
        End Try
    End Sub
    Private Sub FormKeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F9 shows an information message that quotes the feature number.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(221), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' A focused row with an empty key gets an error and stops here. Otherwise, unless an owned
    ''' form of that name is already open, a new DateRangeForm4 is opened for the key converted to
    ''' Integer.
    ''' </summary>
    Private Sub OpenDateRangeForm(sender As Object, e As EventArgs) Handles PoMenuSend.Click
        Try
            Dim Row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            If AppHelper.IsNullOrEmptyValue(Row(CallerVerifier.GetString2(-1144101327))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) Then
                Dim Variable As New DateRangeForm4(7, CInt(Row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(Variable)
                Variable.Show()
                ' The end date is set to today's date at midnight after Show, through the
                ' registry's current DateRangeForm4 and not through Variable.
                ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
