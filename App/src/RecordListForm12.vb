' Lists the rows of one table in a DevExpress grid and lets the user add, edit, delete, export,
' import and sync records. The constructor stores the table, key and name fields, plus an optional
' combo box, lookup and process id from the caller. Load checks a feature permission, restores the
' form's bounds and binds the grid. It then replays the toolbar toggle handlers so the grid
' options match each bar item's Checked state. Add and edit open MainForm8 as an owned form and
' hand it this grid. Delete, import, export and sync change data and then rebind the grid. On
' close the form saves its bounds and refreshes the caller's combo box or lookup.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordListForm12
    ''' <summary>
    ''' Table name used only in the delete statement. The grid itself is always bound from
    ''' _strOldTableName.
    ''' </summary>
    Dim _strTableName As String
    Dim _strName As String
    ''' <summary>
    ''' Passed with _strNameField to GridHelper.JoinSelectedValuesWithPrefix when the delete
    ''' criteria text is built.
    ''' </summary>
    Dim _strIDField As String
    ''' <summary>
    ''' Column whose focused value is the record key for edit and export, and the column searched
    ''' when a process id is focused on load.
    ''' </summary>
    Dim _strNameField As String

    ''' <summary>
    ''' Passed unchanged to every MainForm8 opened from this form.
    ''' </summary>
    Dim _intMenuRight As Integer
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    Dim _strOldTableName As String
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnWidths on load. _strOrderFilterText goes to
    ''' GridHelper.FixColumns.
    ''' </summary>
    Dim _strFilterText As String
    Dim _strOrderFilterText As String
    Dim currentView As DevExpress.XtraGrid.Views.Base.BaseView

    Dim currentColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Optional caller controls. FormClosed refreshes whichever is not Nothing so records changed
    ''' here show up in them.
    ''' </summary>
    Dim currentControlBox As System.Windows.Forms.ComboBox
    Dim currentLookup As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' -1 (the default) means no row is focused on load.
    ''' </summary>
    Dim currentProcessId As Integer

    Sub New(strTableName As String, strOldTableName As String, pstrName As String, intMenuRight As Integer, strIDField As String,
            strNameField As String, strText As String, Optional intWidth As Integer = 1024, Optional intHeight As Integer = 728,
            Optional strFilter As String = "", Optional pCurrentControlBox As System.Windows.Forms.ComboBox = Nothing, Optional pCurrentProcessId As Integer = -1, Optional pCurrentLookup As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional strOrderFilter As String = "",
            Optional showMenuSearch As Boolean = True, Optional showMenuNew As Boolean = True, Optional showFilterSearch As Boolean = True,
            Optional showWebSearch As Boolean = True,
            Optional showColumnChooser As Boolean = True,
            Optional showOrderFilter As Boolean = True,
            Optional showCreateFilter As Boolean = True,
            Optional allowMultiSelect As Boolean = True,
            Optional allowMouseDownSelect As Boolean = True)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        _strTableName = strTableName
        ' InitializeComponent has already run, so the bar items and GridView below exist when they
        ' are configured.
        _strIDField = strIDField
        _strNameField = strNameField
        _strName = pstrName

        _intMenuRight = intMenuRight

        currentControlBox = pCurrentControlBox
        currentLookup = pCurrentLookup
        currentProcessId = pCurrentProcessId

        _strOldTableName = strOldTableName
        Me.Text = strText

        _strFilterText = strFilter
        _strOrderFilterText = strOrderFilter

        ' Each show flag sets one bar item's visibility through GridHelper.BoolToIndex, paired by
        ' position in the parameter list. For example, showMenuNew drives FindPanelItem and
        ' showOrderFilter drives MultiSelectFlagItem.
        DataMenuItem.Visibility = GridHelper.BoolToIndex(showMenuSearch)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(showMenuNew)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(showFilterSearch)
        AutoFilterRowItem.Visibility = GridHelper.BoolToIndex(showWebSearch)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(showColumnChooser)
        MultiSelectFlagItem.Visibility = GridHelper.BoolToIndex(showOrderFilter)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(showCreateFilter)

        ' Load later calls MultiSelectModeItem_CheckedChanged and
        ' MultiSelectFlagItem_CheckedChanged. Those reset both selection options from the bar
        ' items' Checked state, so the values set here hold only until then.
        GridView.OptionsSelection.MultiSelect = allowMultiSelect
        If allowMouseDownSelect Then
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If

    End Sub

    ''' <summary>
    ''' Bounds are saved first. If both a combo box and a lookup were supplied, both are refreshed.
    ''' </summary>
    Private Sub RecordListForm12_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Call FormLauncher.SaveFormBounds(Me)

        If Not currentControlBox Is Nothing Then
            Call DataAccess.ReloadComboBoxBinding(currentControlBox)
        End If
        If currentLookup IsNot Nothing Then
            Call GridHelper.RefreshLookUpValue(currentLookup)
        End If

    End Sub

    Private Sub RecordListForm12_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 67 is checked before anything is bound. When it is denied, the splash form
            ' is closed so the message box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(67, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(67) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If

            ' Restores the bounds that FormClosed saved through FormLauncher.SaveFormBounds.
            FormLauncher.RestoreFormBounds(Me, 790, 520)

            ' The combo is filled before a translated default is selected. SearchItem_ItemClick
            ' later passes this value to GridHelper.ExportGridView.
            Call GridHelper.AddDefaultComboItems(ComboEditItem.Edit)
            ComboEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

            ' The same binding call is used by ReloadItem_ItemClick and after a delete, so every
            ' refresh reads from _strOldTableName.
            Call DataAccess2.BindGridFromCode(GridControl, _strOldTableName)

            GridView.OptionsBehavior.Editable = False
            GridView.OptionsFind.HighlightFindResults = True

            ' The handlers read only their bar item's Checked property and ignore sender and e.
            ' Passing Nothing therefore just applies the current check states to the grid.
            Call FindPanelItem_CheckedChanged(Nothing, Nothing)
            Call GroupPanelItem_CheckedChanged(Nothing, Nothing)
            Call AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            Call MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            Call MultiSelectFlagItem_CheckedChanged(Nothing, Nothing)

            ' Runs after binding so the columns exist when widths and fixed columns are applied.
            Call GridHelper.ApplyColumnWidths(GridControl, GridView, Me, _strFilterText, False, False)
            Call GridHelper.FixColumns(GridControl, GridView, _strOrderFilterText)

            ' The id is converted to text and matched against the _strNameField column. For
            ' example, id 42 focuses the row whose value there is "42".
            If currentProcessId <> -1 Then
                Call GridHelper.FocusRowByValue(GridView, CStr(currentProcessId), _strNameField)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so captions are translated even when a step above
            ' throws.
            Call TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible change together. The panel is shown and stays visible while
    ''' checked, and is fully disabled when unchecked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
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
    ''' <summary>
    ''' Opens the editor for the focused row, the same as the Enter key and the edit menu item.
    ''' </summary>
    Private Sub GridControl_DoubleClick(sender As Object, e As EventArgs) Handles GridControl.DoubleClick
        Call EditRecordItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SearchItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SearchItem.ItemClick
        Try
            ' Exporting needs a GridView. Any other main view type returns without output.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return

            Call GridHelper.ExportGridView(GridControl, view, CStr(ComboEditItem.EditValue), False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Row handles are zero-based, so handle 0 shows "1" and handle 9 shows "10". Negative handles,
    ''' used for group and special rows, keep their default text.
    ''' </summary>
    Private Sub GridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Shows the grid's customization window through GridHelper.SetCustomizationVisible.
    ''' </summary>
    Private Sub ApplyMultiSelectItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplyMultiSelectItem.ItemClick
        Call GridHelper.SetCustomizationVisible(GridView, True)
    End Sub
    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub
    ''' <summary>
    ''' The hide and show items differ only in the first flag passed to
    ''' GridHelper.SetColumnsVisibility.
    ''' </summary>
    Private Sub HideSummaryItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles HideSummaryItem.ItemClick
        Call GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub
    Private Sub ShowSummaryItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowSummaryItem.ItemClick
        Call GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub
    ''' <summary>
    ''' The caption is swapped to match the active mode. Checked means whole-row selection and
    ''' unchecked means cell selection.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MultiSelectFlagItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectFlagItem.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectFlagItem.Checked
    End Sub

    ''' <summary>
    ''' The wait form is closed in Finally, so it also goes away when binding throws.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Call DataAccess2.BindGridFromCode(GridControl, _strOldTableName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Opens MainForm8 with True and record id 0, and hands it this grid and view. Exceptions are
    ''' swallowed, and the cursor is reset either way.
    ''' </summary>
    Private Sub AddRecordItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRecordItem.ItemClick
        Try
            Dim srf As New MainForm8(True, _intMenuRight, _strNameField, 0, GridControl, GridView, _strOldTableName)
            Call Me.AddOwnedForm(srf)
            srf.Show()
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub EditRecordItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles EditRecordItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The key passed is the focused row's value in the _strNameField column. With no
            ' focused row nothing opens. With a null value CInt throws and the catch swallows it.
            ' Finally still closes the wait form.
            If IsNothing(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns.ColumnByFieldName(_strNameField))) Then Return
            ' Same constructor as in AddRecordItem_ItemClick, but with False and the focused row's
            ' key instead of True and 0.
            Dim srf As New MainForm8(False, _intMenuRight, _strNameField, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns.ColumnByFieldName(_strNameField))), GridControl, GridView, _strOldTableName)
            Call Me.AddOwnedForm(srf)
            srf.Show()
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub DeleteRecordItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteRecordItem.ItemClick
        Try
            ' An empty result means no usable selection and leads to the warning in the Else
            ' branch. Otherwise the text is appended after the table name in the delete statement.
            Dim rowIndex As String = GridHelper.JoinSelectedValuesWithPrefix(GridView, _strNameField, _strIDField)

            If rowIndex.Length > 0 Then
                ' DataAccess.ControlTypeName is shared state. Here it holds the display text shown
                ' in the confirmation, and ExportRecordItem_ItemClick overwrites it with a
                ' statement.
                DataAccess.ControlTypeName = GridHelper.JoinSelectedDisplayTexts(GridView, CallerVerifier.GetString2(-1144223305), True, True)
                ' The default button is the second one (No), so pressing Enter does not delete.
                ' Cancel and No both leave the data untouched.
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142440508)), DataAccess.ControlTypeName), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' The statement is a fixed prefix, then _strTableName, then the joined
                    ' selection text, concatenated in that order. The grid is rebound only after
                    ' it runs without throwing.
                    Dim strSql As String = CallerVerifier.GetString2(-1144253916) & _strTableName & rowIndex
                    Call DataAccess2.ExecuteNonQueryIsolated(strSql)
                    Call DataAccess2.BindGridFromCode(GridControl, _strOldTableName)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142440689)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The context menu items reuse the toolbar handlers with Nothing arguments, which those
    ''' handlers never read.
    ''' </summary>
    Private Sub AddRecordMenuItem_Click(sender As Object, e As EventArgs) Handles AddRecordMenuItem.Click
        Call AddRecordItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub EditRecordMenuItem_Click(sender As Object, e As EventArgs) Handles EditRecordMenuItem.Click
        Call EditRecordItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteRecordMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteRecordMenuItem.Click
        Call DeleteRecordItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Enter opens the editor for the focused row. Any exception is swallowed so the key press
    ''' never surfaces an error.
    ''' </summary>
    Private Sub GridView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                Call EditRecordItem_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenMainWindowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenMainWindowItem.ItemClick
        Try
            ' Shows the application's main window with this form as its owner. Failures are
            ' ignored.
            AppHost.AppHost.GetMainWindow().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SyncItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SyncItem.ItemClick
        Try
            ' Anything but Yes, including Cancel, ends the sync before any data is read.
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144268604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Return

            ' The id list read here is passed to SalesReports.SyncIdListWithProgress. Only a True
            ' result reloads the grid and shows the success alert.
            If SalesReports.SyncIdListWithProgress(DataAccess2.ReadIntList(CallerVerifier.GetString2(-1143555066)), Nothing) Then
                Call ReloadItem_ItemClick(Nothing, Nothing)
                Call GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144822746)), 5000)
            Else
                Call GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144822765)), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ExportRecordItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportRecordItem.ItemClick
        Try
            Dim strPart As String
            ' DataAccess.IsDirty picks both the middle part of the statement and, below, which
            ' execution path runs it. The flag must not change between the two checks.
            If DataAccess.IsDirty Then
                strPart = CallerVerifier.GetString2(-1142452014)
            Else
                strPart = CallerVerifier.GetString2(-1142452184)
            End If

            Dim intRecordId As Integer = CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(_strNameField)))
            ' The id is formatted with the invariant culture so it has no group separators. For
            ' example, 1234 stays "1234" whatever the user's locale.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142451765) & strPart & CallerVerifier.GetString2(-1142450650) & intRecordId.ToString(Globalization.CultureInfo.InvariantCulture) & CallerVerifier.GetString2(-1144100262)

            ' Both paths receive the same 0 and 30 arguments. The grid is reloaded only if
            ' execution does not throw.
            If DataAccess.IsDirty Then
                Call DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
            Else
                Call DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
            End If

            Call ReloadItem_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            ' Errors here appear in a plain message box instead of the timed alert used elsewhere.
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        Call ExportRecordItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RecordListForm12_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 repeats the feature number 67 as an information message.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(67), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub OpenItemMenuItem_Click(sender As Object, e As EventArgs) Handles OpenItemMenuItem.Click
        Try
            ' The key column of the focused DataRow decides what opens. An empty value stops with
            ' a message.
            Dim CurrentDataRow As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(CurrentDataRow(CallerVerifier.GetString2(-1144101327))) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144901254), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' An already-open owned form is activated rather than duplicated. A new
            ' InvoiceSettingsForm is created only when none is found.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144901327)) Then
                Dim srf As New InvoiceSettingsForm(CInt(CurrentDataRow(CallerVerifier.GetString2(-1144101327))))
                Call Me.AddOwnedForm(srf)
                srf.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ExportFileMenuItem_Click(sender As Object, e As EventArgs) Handles ExportFileMenuItem.Click
        Try
            Dim strPagePath As String = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1144010948), CallerVerifier.GetString2(-1142448925))
            ' An empty path means the save dialog was dismissed, so nothing is written.
            If strPagePath.Length = 0 Then Return
            Dim ds As New DataSet
            Dim dt As New DataTable

            ' The second argument is the same string the import handler uses as the table key in
            ' ds.Tables, so an exported file can be imported back.
            dt = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1142448956), CallerVerifier.GetString2(-1142448975))
            ' A copy is added because a DataTable can belong to only one DataSet at a time.
            ds.Tables.Add(dt.Copy)

            Call AppHelper.SaveDataSetAsXml(ds, strPagePath, False)
            Call GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144788953))
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ImportFileMenuItem_Click(sender As Object, e As EventArgs) Handles ImportFileMenuItem.Click
        Try
            Dim strFilePath As String
            strFilePath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            ' A path that does not exist, for example an empty one, stops the import with a
            ' message.
            If Not IO.File.Exists(strFilePath) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1143022710), strFilePath), CallerVerifier.GetString2(-1144101147))
                Exit Sub
            End If

            Dim ds As New DataSet
            Dim importTable As New DataTable
            ds = New DataSet
            ' ReadSchema keeps the column types stored in the file, so key values compare with the
            ' right type in Rows.Find.
            ds.ReadXml(strFilePath, XmlReadMode.ReadSchema)
            ' Without the expected table the file is rejected before the picker opens.
            If ds.Tables(CallerVerifier.GetString2(-1142448975)) Is Nothing Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143884242), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            importTable = ds.Tables(CallerVerifier.GetString2(-1142448975))
            ' Setting the primary key on the key column is what makes importTable.Rows.Find work
            ' in the loop below.
            importTable.PrimaryKey = New DataColumn() {importTable.Columns(CallerVerifier.GetString2(-1144101327))}

            Dim picker As New RowPickerForm(importTable, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, CallerVerifier.GetString2(-1144842721), Nothing)
            Call Me.AddOwnedForm(picker)
            ' The picker runs modally. The ids it leaves in FormLauncher.ItemIds are read only
            ' after it closes, and an empty list ends the import silently.
            picker.ShowDialog()
            picker.Dispose()

            If FormLauncher.ItemIds.Count > 0 Then
                Dim scripts As New List(Of String)
                Dim strTable As String = CallerVerifier.GetString2(-1144341627)
                Dim existingTable As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1142448956), CallerVerifier.GetString2(-1142449021))
                ' Existing rows are loaded once and keyed the same way. newRows is cloned from
                ' this table, so it has the target columns.
                existingTable.PrimaryKey = New DataColumn() {existingTable.Columns(CallerVerifier.GetString2(-1144101327))}

                Dim keyColumns As New List(Of String)
                keyColumns.Add(CallerVerifier.GetString2(-1144101327))
                Dim columnNames As New List(Of String)

                Dim schema As ProcessingState.ColumnBuffers = Nothing
                schema = DataAccess2.GetTableMetadata(strTable, DataAccess2.ExtraConnectionString, String.Empty)
                ' Missing column metadata stops the import before any statement is built.
                If schema.Columns Is Nothing Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144247062), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Exit Sub
                End If

                Dim values As Object() = schema.Columns.ToArray()
                columnNames = values.Select(Function(item) item.ToString()).ToList()

                ' The insert prefix is built from the metadata column names, with the key column
                ' listed separately.
                Dim strInsert As String = SqlClauseBuilder.BuildColumnList(strTable, columnNames, keyColumns, True)
                Dim newRows As DataTable = existingTable.Clone()

                Dim row As DataRow
                Dim exists As Boolean
                For i As Integer = 0 To FormLauncher.ItemIds.Count - 1
                    row = importTable.Rows.Find(FormLauncher.ItemIds(i))
                    ' One chosen id missing from the file aborts the whole import. No statements
                    ' have been built yet, so nothing is written.
                    If row Is Nothing Then
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1142449001) & CStr(FormLauncher.ItemIds(i)), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Exit Sub
                    End If

                    ' exists is reset for each imported row and only ever set to True. Any match
                    ' against any existing row therefore skips the row.
                    exists = False
                    For Each existingRow As DataRow In existingTable.Rows
                        ' Both values must be non-null to be compared, so DBNull never counts as a
                        ' match. Because of ElseIf, each existing row reports at most one
                        ' duplicate message.
                        If Not IsDBNull(row(CallerVerifier.GetString2(-1144374720))) AndAlso Not IsDBNull(existingRow(CallerVerifier.GetString2(-1144374720))) AndAlso row(CallerVerifier.GetString2(-1144374720)) = existingRow(CallerVerifier.GetString2(-1144374720)) Then
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1142449120) & row(CallerVerifier.GetString2(-1144374720)) & CallerVerifier.GetString2(-1142448657), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            exists = True
                        ElseIf Not IsDBNull(row(CallerVerifier.GetString2(-1144246894))) AndAlso Not IsDBNull(existingRow(CallerVerifier.GetString2(-1144246894))) AndAlso row(CallerVerifier.GetString2(-1144246894)) = existingRow(CallerVerifier.GetString2(-1144246894)) Then
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1142448690) & row(CallerVerifier.GetString2(-1144246894)) & CallerVerifier.GetString2(-1142448657), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            exists = True
                        End If
                    Next

                    ' Example: with ids 5 and 7 picked, where 7 matches an existing row on the
                    ' first compared column, 5 is copied into newRows and 7 only produces a
                    ' message.
                    If Not exists Then newRows.ImportRow(row)
                Next
                ' AcceptChanges marks the imported rows as unchanged before they are turned into
                ' statements.
                newRows.AcceptChanges()

                ' If statement building fails, nothing is executed.
                If Not SqlClauseBuilder.AppendRowValuesByColumns(newRows, strInsert, columnNames, scripts, keyColumns, Nothing, 0, Nothing) Then
                    Call GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142448753), 5000)
                    Exit Sub
                End If

                ' When every picked row was a duplicate, no statements exist, so nothing runs and
                ' no message appears.
                If scripts.Count > 0 Then
                    ' The statements run against DataAccess2.ExtraConnectionString with 300 passed
                    ' as the timeout argument. The grid is reloaded only on success.
                    If DataAccess2.RunScriptsWithProgress(Me, scripts, DataAccess2.ExtraConnectionString, String.Empty, Nothing, 300, False) Then
                        Call GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142098931), 5000)
                        Call ReloadItem_ItemClick(Nothing, Nothing)
                    Else
                        Call GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142098482), 5000)
                    End If
                End If
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ViewRecordMenuItem_Click(sender As Object, e As EventArgs) Handles ViewRecordMenuItem.Click
        Try
            ' The selected key values are joined into one quoted string. An empty string means
            ' nothing is selected and leads to the warning.
            Dim rowIndex As String = GridHelper.JoinSelectedValuesQuoted(GridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

            If rowIndex.Length > 0 Then
                ' As in OpenItemMenuItem_Click, an open owned form is reused. Otherwise ShareForm
                ' gets the joined key text, and any exception is swallowed.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143621515)) Then
                    Dim srf As New ShareForm(rowIndex)
                    Call Me.AddOwnedForm(srf)
                    srf.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142448808)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
