' Shows records from a data source in a read-only DevExpress grid. A toolbar and a context menu
' act on the focused row or on the selected rows. The constructor stores the source, column id and
' column condition, and sets toolbar visibility and selection mode. Load checks a feature
' permission, binds the grid, replays the toolbar handlers so the view matches the items' check
' states, and then applies column widths and the saved layout. Delete, remove and reset send SQL
' scripts through DataAccess2 and call ReloadGridState only when the batch reports success. The
' form registers itself in ServiceRegistry while open.
Imports DevExpress.Export
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Partial Class RecordGridForm9 : Inherits XtraForm
    ''' <summary>
    ''' Source code passed to DataAccess2.BindGridFromCode, both in Load and again in every
    ''' ReloadGridState, so a refresh always rebinds from the same source.
    ''' </summary>
    Dim nguonform As String
    ''' <summary>
    ''' Identifier handed to GridHelper.ApplyColumnWidths in Load. Nothing else reads it.
    ''' </summary>
    Dim idform As String
    ''' <summary>
    ''' Condition handed to GridHelper.FixColumns in Load. Nothing else reads it.
    ''' </summary>
    Dim dieukienform As String
    ''' <summary>
    ''' Only stores its arguments and configures bar items. Binding waits until Load. Width and
    ''' height are narrowed with CShort before bounds are restored, so a value above 32767 raises
    ''' OverflowException here. showmultile and Singleselect set check states and are not used for
    ''' visibility.
    ''' </summary>
    Sub New(ByVal nguon As String, title As String, Optional width As Integer = 1024, Optional height As Integer = 728, Optional ByVal id As String = "", Optional ByVal dkdef As String = "", Optional ByVal showallbar As Boolean = True, Optional ByVal showmaninhbar As Boolean = True, Optional ByVal showbottombar As Boolean = True,
                 Optional ByVal showfilter As Boolean = True, Optional ByVal showadddata As Boolean = True, Optional ByVal showtimtongquat As Boolean = True, Optional ByVal showexcel As Boolean = True, Optional ByVal showmultile As Boolean = True, Optional ByVal Singleselect As Boolean = True)
        InitializeComponent()
        nguonform = nguon
        Me.Text = title
        idform = id
        dieukienform = dkdef
        'Load Giao dien
        Dim showallbar_entry = GridHelper.BoolToIndex(showallbar)
        ' Each flag goes through GridHelper.BoolToIndex and the result is cast to
        ' BarItemVisibility. The mapping is fixed: showallbar controls ViewMenuItem, showmaninhbar
        ' FindPanelItem, showbottombar GroupPanelItem, showfilter AutoFilterRowItem, showadddata
        ' FilterEditorItem, showtimtongquat RowSelectionItem and showexcel MultiSelectModeItem.
        ViewMenuItem.Visibility = CType(showallbar_entry, BarItemVisibility)
        Dim manLbar_entry = GridHelper.BoolToIndex(showmaninhbar)
        FindPanelItem.Visibility = CType(manLbar_entry, BarItemVisibility)
        Dim bottombar_entry = GridHelper.BoolToIndex(showbottombar)
        GroupPanelItem.Visibility = CType(bottombar_entry, BarItemVisibility)
        Dim showfilter_entry = GridHelper.BoolToIndex(showfilter)
        AutoFilterRowItem.Visibility = CType(showfilter_entry, BarItemVisibility)
        Dim showAddData_entry = GridHelper.BoolToIndex(showadddata)
        FilterEditorItem.Visibility = CType(showAddData_entry, BarItemVisibility)
        Dim showtimticbbar_entry = GridHelper.BoolToIndex(showtimtongquat)
        RowSelectionItem.Visibility = CType(showtimticbbar_entry, BarItemVisibility)
        Dim showexcel_entry = GridHelper.BoolToIndex(showexcel)
        MultiSelectModeItem.Visibility = CType(showexcel_entry, BarItemVisibility)


        ' Load later replays MultiSelectModeItem_CheckedChanged and
        ' RowSelectionItem_CheckedChanged, which overwrite MultiSelect and MultiSelectMode from
        ' those items' check states, so the items are set from the same arguments.
        RowSelectionItem.Checked = showmultile
        MultiSelectModeItem.Checked = Singleselect
        DataView.OptionsSelection.MultiSelect = showmultile
        ' With Singleselect True the mode is RowSelect, and with False it is CellSelect.
        ' MultiSelect comes separately from showmultile, so the mode has no visible effect when
        ' showmultile is False.
        If Singleselect Then
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If


        'Kich thuoc man hinh 

        FormLauncher.RestoreFormBounds(Me, CShort(width), CShort(height))

    End Sub

    ''' <summary>
    ''' Saves the bounds first so the next instance can restore them in its constructor. The
    ''' registry slot is then cleared so code reading it does not reach a disposed form.
    ''' </summary>
    Private Sub RecordGridForm9_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        'gan bien bi dispose ve null
        ServiceRegistry.SetRecordGridForm9(Nothing)
    End Sub


    ''' <summary>
    ''' Runs once before the form is shown. Every step sits in one Try, so an exception skips the
    ''' remaining grid setup and appears as a timed alert. Form translation runs in Finally either
    ''' way.
    ''' </summary>
    Private Sub RecordGridForm9_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Only one reference is held in the RecordGridForm9 slot. Opening a second instance replaces it, and
            ' closing any instance clears it.
            ServiceRegistry.SetRecordGridForm9(Me)
            'kiem tra xem nguoi dung co quyen xem ko?
            If Not MainMenuHelper.IsFeatureAllowed(219, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 219 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Fills the toolbar combo with GridHelper's default entries and selects a translated
            ' default. CopyRowsItem later passes this combo's text to the export.
            GridHelper.AddDefaultComboItems(CType(LookupEditItem.Edit, RepositoryItemComboBox))
            LookupEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

            'Load grid
            DataAccess2.BindGridFromCode(DataGrid, nguonform)
            ' The grid has just been bound from nguonform. Editing is turned off so double-click
            ' and Enter open the separate editor, not in-place editing, and find matches are
            ' highlighted.
            DataView.OptionsBehavior.Editable = False
            DataView.OptionsFind.HighlightFindResults = True

            ' The find panel and auto-filter row are switched on at every load, whatever state the
            ' items had before.
            FindPanelItem.Checked = True
            AutoFilterRowItem.Checked = True

            'load trang thai cua luoi
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            RowSelectionItem_CheckedChanged(Nothing, Nothing)

            ' Column widths, fixed columns and the saved layout all need the bound columns, so
            ' they run after binding and after the find and filter options are applied.
            GridHelper.ApplyColumnWidths(DataGrid, DataView, Me, idform, False, False)
            GridHelper.FixColumns(DataGrid, DataView, dieukienform)
            GridHelper.LoadGridLayoutForForm(Me, DataView)
        Catch ex As Exception
            ' The exception text is shown as a timed alert with 10000 as its duration argument.
            ' The form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so captions and bar items are translated even when binding or
            ' layout failed.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Setting both AllowFindPanel and AlwaysVisible keeps the panel showing while the item is
        ' checked. Clearing both and calling HideFindPanel removes it completely.
        If FindPanelItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        ' Shows the grouping drop area above the column headers exactly when the item is checked.
        DataView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        ' Shows the filter row under the headers exactly when the item is checked. ReloadGridState
        ' fills this row back in from the restored filter.
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    Private Sub CopyRowsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CopyRowsItem.ItemClick
        Try
            ' TryCast yields Nothing when MainView is not a GridView, and the export is then
            ' skipped silently.
            Dim view As GridView = TryCast(DataGrid.MainView, GridView)
            If view Is Nothing Then Return
            ' The combo's current text is passed as the export choice. Any export failure is
            ' shown in a timed alert.
            GridHelper.ExportGridView(DataGrid, view, CStr(LookupEditItem.EditValue), False, True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the indicator text with a 1-based position: row handle 0 displays 1 and handle 41
    ''' displays 42. Negative handles are left unchanged. Because the number is the row handle plus
    ''' one, it follows the current sorting and filtering.
    ''' </summary>
    Private Sub DataView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles DataView.CustomDrawRowIndicator
        Dim Sophong As Integer
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            Sophong = e.RowHandle + 1
            e.Info.DisplayText = Sophong.ToString
        End If
    End Sub

    ''' <summary>
    ''' Asks GridHelper to show the view's customization window.
    ''' </summary>
    Private Sub FilterRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterRowItem.ItemClick
        GridHelper.SetCustomizationVisible(DataView, True)
    End Sub


    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Opens the filter editor through GridHelper.
        GridHelper.ShowFilterEditorOnSecondColumn(DataView)
    End Sub

    Private Sub ResetFiltersItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ResetFiltersItem.ItemClick
        ' Calls GridHelper.SetColumnsVisibility with False as its first flag. ShowFiltersItem
        ' makes the same call with True.
        GridHelper.SetColumnsVisibility(DataView, False, False, False)
    End Sub

    Private Sub ShowFiltersItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowFiltersItem.ItemClick
        GridHelper.SetColumnsVisibility(DataView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        ' The checked state gives row selection and the unchecked state gives cell selection. The
        ' caption switches between two translated texts so it names the current mode.
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub RowSelectionItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles RowSelectionItem.CheckedChanged
        ' Turns multiple selection on or off. DataView.GetSelectedRows, used by the delete and
        ' batch handlers, then returns at most one row when this is off.
        DataView.OptionsSelection.MultiSelect = RowSelectionItem.Checked
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from nguonform while keeping what the user set. The find text, the filter
    ''' criteria and string, and the focused row handle are read before rebinding and layout reload,
    ''' because those steps replace them. They are then written back. Any exception is swallowed,
    ''' and the wait form closes in Finally. It is public and handles RefreshItem; the delete,
    ''' remove and reset handlers call it after their scripts succeed.
    ''' </summary>
    Public Sub ReloadGridState(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Dim string_search As String
        Dim CriteriaValue As DevExpress.Data.Filtering.CriteriaOperator
        Dim criteriaString As String
        Dim focusedrowhandle As Integer
        Try
            'init splash
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            'Get filters
            string_search = DataView.FindFilterText
            CriteriaValue = DataView.ActiveFilterCriteria
            criteriaString = DataView.ActiveFilterString
            focusedrowhandle = DataView.FocusedRowHandle
            DataAccess2.BindGridFromCode(DataGrid, nguonform)
            GridHelper.LoadGridLayoutForForm(Me, DataView)
            'Load filters
            DataView.FindFilterText = string_search
            ' The find filter is cleared first and then applied with the saved text. This forces
            ' the search to run again against the newly bound rows, even when the text is
            ' unchanged.
            DataView.ApplyFindFilter(Nothing)
            DataView.ApplyFindFilter(string_search)

            ' The criteria object is set and then the filter string. The string is applied last,
            ' so it decides the final filter. GuessAutoFilterRowValuesFromFilter then copies the
            ' values into the auto-filter row cells.
            DataView.ActiveFilterCriteria = CriteriaValue
            DataView.ActiveFilterString = criteriaString
            DataView.GuessAutoFilterRowValuesFromFilter()
            'Focus on current row
            DataView.FocusedRowHandle = focusedrowhandle
        Catch ex As Exception
        Finally
            'close splash
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub AutoColumnWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        ' When checked, columns are stretched or shrunk to fill the grid width instead of keeping
        ' their own widths.
        DataView.OptionsView.ColumnAutoWidth = AutoColumnWidthItem.Checked
    End Sub

    Private Sub DataView_DoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick
        ' Opens the lookup editor for the focused row. When no data row is focused, GetDataRow
        ' returns Nothing and nothing happens. The id passes through CInt, and the same column
        ' name is passed to the editor. Enter, ViewRecordItem and ContextEditMenuItem all reach
        ' this method.
        Dim drv = DataView.GetDataRow(DataView.FocusedRowHandle)
        If drv Is Nothing Then Return
        FormLauncher.OpenLookUpEditGrid(Me, CInt(drv.Item(CallerVerifier.GetString2(-1144101327))), DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, CallerVerifier.GetString2(-1144101327))
    End Sub

    Private Sub ContextEditMenuItem_Click(sender As Object, e As EventArgs) Handles ContextEditMenuItem.Click
        DataView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub ContextOpenMenuItem_Click(sender As Object, e As EventArgs) Handles ContextOpenMenuItem.Click
        ' Calls FormLauncher.OpenLookUpEdit with Nothing as its second argument, exactly as
        ' EditRecordItem does.
        FormLauncher.OpenLookUpEdit(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The check uses feature 2. For each selected row it builds five scripts, each wrapping the
    ''' row's id between fixed fragments. Three selected rows give 15 scripts in one list, in row
    ''' order. The whole list runs as a single DataAccess2 call, and the grid reloads only when that
    ''' call returns True.
    ''' </summary>
    Private Sub ContextDeleteMenuItem_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenuItem.Click
        Try
            If Not MainMenuHelper.IsFeatureAllowed(2, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 219 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim lst As New List(Of String)
            For Each rowHandle As Integer In DataView.GetSelectedRows()
                lst.Add(CStr(CallerVerifier.GetString2(-1142053902) & DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144253922)))
                lst.Add(CStr(CallerVerifier.GetString2(-1142053976) & DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262)))
                lst.Add(CStr(CallerVerifier.GetString2(-1142053995) & DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144253922)))
                lst.Add(CStr(CallerVerifier.GetString2(-1142054097) & DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144253922)))
                lst.Add(CStr(CallerVerifier.GetString2(-1142054113) & DataView.GetRowCellValue(rowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327))) & CallerVerifier.GetString2(-1144100262)))
            Next
            If DataAccess2.RunScriptsWithProgressAndSql(Me, lst, 30, Nothing, 1, True, Nothing, String.Empty, Nothing, True, String.Empty) Then ReloadGridState(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key on the grid runs the same permission check and script batch as the delete
        ' menu item.
        If e.KeyCode = Keys.Delete Then
            ContextDeleteMenuItem_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub DataView_KeyDown(sender As Object, e As KeyEventArgs) Handles DataView.KeyDown
        Try
            ' Enter opens the same editor as a double-click. Exceptions thrown while opening it
            ' are ignored.
            If e.KeyCode = Keys.Return Then
                DataView_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditRecordItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles EditRecordItem.ItemClick
        FormLauncher.OpenLookUpEdit(Me, Nothing)
    End Sub

    Private Sub ViewRecordItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ViewRecordItem.ItemClick
        DataView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub CopyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CopyItem.ItemClick
        ' Runs the same permission check and delete batch as ContextDeleteMenuItem.
        ContextDeleteMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub RecordGridForm9_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs after Load, once the form is visible, so the find panel change through GridHelper
        ' applies to a fully laid-out view.
        GridHelper.ToggleFindPanel(DataView)
    End Sub

    Private Sub OpenChildFormItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenChildFormItem.ItemClick
        ' Each click creates a new layout window, with no check for an existing one. Owning it
        ' means it closes and minimizes together with this form.
        Dim f As New GridLayoutForm(Me, DataView)
        Me.AddOwnedForm(f)
        f.Show()
    End Sub

    Private Sub ContextSelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ContextClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub ContextRemoveMenuItem_Click(sender As Object, e As EventArgs) Handles ContextRemoveMenuItem.Click
        Try
            ' Defaults to the second button, No, so pressing Enter does not run the script. Only
            ' Yes continues. Unlike delete, the ids of all selected rows are joined into one
            ' quoted, separated string and sent as a single script.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142664017)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                'Tìm giá trị id
                Dim valu = GridHelper.JoinSelectedValuesQuoted(DataView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                Dim lst As List(Of String)
                lst = New List(Of String)
                lst.Add(CallerVerifier.GetString2(-1142664180) & valu & CallerVerifier.GetString2(-1144100262))

                If DataAccess2.RunScriptsWithProgressAndSql(Me, lst, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then ReloadGridState(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub
    Private Sub ContextResetMenuItem_Click(sender As Object, e As EventArgs) Handles ContextResetMenuItem.Click
        Try
            ' Works like the remove handler above, with its own confirmation text and its own
            ' script prefix. Exceptions here are swallowed without an alert.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142663734)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                'Tìm giá trị id
                Dim valu = GridHelper.JoinSelectedValuesQuoted(DataView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
                Dim lst As List(Of String)
                lst = New List(Of String)
                lst.Add(CallerVerifier.GetString2(-1142663885) & valu & CallerVerifier.GetString2(-1144100262))

                If DataAccess2.RunScriptsWithProgressAndSql(Me, lst, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then ReloadGridState(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecordGridForm9_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 shows an information box with the translated prefix and the number 219. It omits the
        ' AppInfo suffix used in the permission errors.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 219, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub ContextSaveMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSaveMenuItem.Click
        Try
            ' An empty joined string means no rows are selected, and the user gets a warning.
            ' Otherwise the existing owned window is activated when there is one, and a new
            ' BatchEditForm with the joined ids is opened only when none is found.
            Dim valu = GridHelper.JoinSelectedValuesQuoted(DataView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))
            If valu.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143839453)) Then
                    Dim ct As New BatchEditForm(valu)
                    Me.AddOwnedForm(ct)
                    ct.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142664831)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ContextCopyMenuItem_Click(sender As Object, e As EventArgs) Handles ContextCopyMenuItem.Click
        Try
            Dim drv = DataView.GetDataRow(DataView.FocusedRowHandle)
            ' Reads a different column from the id column. When that value is null or empty a
            ' timed alert is shown. Otherwise DataImporter.ShowDetailForm receives the value.
            If AppHelper.IsNullOrEmptyValue(drv.Item(CallerVerifier.GetString2(-1144106143))) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142126131), 10000)
            Else
                DataImporter.ShowDetailForm(CallerVerifier.GetString2(-1144099316), CStr(drv.Item(CallerVerifier.GetString2(-1144106143))))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ContextPreviewMenuItem_Click(sender As Object, e As EventArgs) Handles ContextPreviewMenuItem.Click
        Try
            'Tìm giá trị id
            Dim drv = DataView.GetDataRow(DataView.FocusedRowHandle)
            ' An empty id stops the handler with an error box before any form is created.
            If AppHelper.IsNullOrEmptyValue(drv.Item(CallerVerifier.GetString2(-1144101327))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Reuses an already open owned window when FormLauncher finds one. Otherwise it opens
            ' DateRangeForm4 with mode 4 and the row's id.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) Then
                Dim f1 As New DateRangeForm4(4, CInt(drv.Item(CallerVerifier.GetString2(-1144101327))))

                Me.AddOwnedForm(f1)
                f1.Show()
                ' This is read after Show. The DateRangeForm4 slot must hold a form with an EndDate editor by
                ' then, or the alert shows the exception message.
                ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub ContextPrintMenuItem_Click(sender As Object, e As EventArgs) Handles ContextPrintMenuItem.Click
        Try
            ' Formats the focused row's id into a fixed pattern and previews that document. When
            ' no row is focused, drv is Nothing, the Catch is reached and the click has no effect.
            Dim drv = DataView.GetDataRow(DataView.FocusedRowHandle)
            FormLauncher.ShowDocumentPreview(Me, String.Format(CallerVerifier.GetString2(-1142663431), drv.Item(CallerVerifier.GetString2(-1144101327))), CallerVerifier.GetString2(-1143534029), String.Empty)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ContextSendMenuItem_Click(sender As Object, e As EventArgs) Handles ContextSendMenuItem.Click
        Try
            ' Two formatted arguments are built, one from a second column of the row and one from
            ' its id. Both go to FormLauncher.OpenReportViewer2.
            Dim drv = DataView.GetDataRow(DataView.FocusedRowHandle)
            FormLauncher.OpenReportViewer2(Me, String.Empty, String.Format(CallerVerifier.GetString2(-1142663474), drv.Item(CallerVerifier.GetString2(-1144105735))), String.Format(CallerVerifier.GetString2(-1142663547), drv.Item(CallerVerifier.GetString2(-1144101327))))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ContextExitMenuItem_Click(sender As Object, e As EventArgs) Handles ContextExitMenuItem.Click
        Try
            ' Matches the print handler except for the format pattern used for the id.
            Dim drv = DataView.GetDataRow(DataView.FocusedRowHandle)
            FormLauncher.ShowDocumentPreview(Me, String.Format(CallerVerifier.GetString2(-1142663572), drv.Item(CallerVerifier.GetString2(-1144101327))), CallerVerifier.GetString2(-1143534029), String.Empty)

        Catch ex As Exception
        End Try
    End Sub

End Class
