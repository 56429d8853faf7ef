' A DevExpress form that loads one table into an editable GridView and lets the user add, delete,
' filter, find, print and save rows. On load it checks a feature permission, reads a column schema
' into _XmlLayout, records per-column settings and builds the query held in sqlstring. RefreshData
' then fills the grid, and ApplyColumnLayout fills _CanShu, whose count sizes the change lists.
' The list _UpTextOld is cleared by RefreshData and passed to the delete, pending-change and save
' helpers, so all of them share it. Closing with pending changes prompts to save, and a LookUpEdit
' passed to the constructor is refreshed after the form closes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridForm5
    Dim _LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Schema identifier, passed both to GetTableSchema on load and to SaveModifiedGridRows on
    ''' save.
    ''' </summary>
    Dim _BiaoShi As String = "VW_GONGNGENGXINSHIJIANML"
    ''' <summary>
    ''' Stays Nothing until Form1_Load; if the schema comes back with no Fields, the form closes
    ''' before any grid setup.
    ''' </summary>
    Dim _XmlLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Form1_Load; its Count sets the length of _UpChangeList and
    ''' _AddChangeList, so those lists are rebuilt only after it is filled.
    ''' </summary>
    Dim _CanShu As List(Of String) = New List(Of String)
    Dim _ColNames As String
    Dim _KeyCol As String
    Dim _Vals As String
    Dim _KeyVal As String
    Dim _TableName As String
    Dim sqlstring As String
    Dim _Wheres As String
    Dim _IdCol As String
    ''' <summary>
    ''' Replaced in Form1_Load by a list of _CanShu.Count blank strings, then handed to the save
    ''' helper.
    ''' </summary>
    Dim _UpChangeList As List(Of String) = New List(Of String)
    Dim _AddChangeList As List(Of String) = New List(Of String)
    Dim _UpTextOld As List(Of String) = New List(Of String)
    Dim _LeiList As List(Of String) = New List(Of String)
    Dim _MianList As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Set True when load refuses access, so the FormClosing handler skips the unsaved-changes
    ''' prompt for that close.
    ''' </summary>
    Dim _isFormClosed As Boolean = False

    ''' <summary>
    ''' KeyCol names the column used to find rows when focusing and deleting; SelectVal "-1" means
    ''' no row is focused after load. BarAddNew sets the visibility of FindPanelItem and BarShowId
    ''' that of AutoFilterItem.
    ''' </summary>
    Sub New(Optional ByVal KeyCol As String = "Id", Optional ByVal Title As String = "", Optional ByVal SelectVal As String = "-1",
              Optional ByVal BarAddNew As Boolean = True, Optional ByVal BarShowId As Boolean = True, Optional ByVal BarAutoLeiMian As Boolean = True,
              Optional ByVal LookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing)

        InitializeComponent()

        _KeyCol = KeyCol
        If Title.Length > 0 Then Me.Text = Title
        _LookUpEdit = LookUpEdit
        _KeyVal = SelectVal
        If BarAddNew Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If BarShowId Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs after the form has closed: it stores the window bounds and, if a LookUpEdit was
    ''' supplied, refreshes its values.
    ''' </summary>
    Private Sub CloseForm(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _LookUpEdit IsNot Nothing Then
            GridHelper.RefreshLookUpValue(_LookUpEdit)
        End If
    End Sub

    ''' <summary>
    ''' Yes commits and saves without reloading, No closes and discards, Cancel keeps the form open.
    ''' Exceptions are swallowed, so an error raised before e.Cancel is set lets the close go ahead.
    ''' </summary>
    Private Sub CloseForm(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _isFormClosed Then
                Exit Sub
            End If
            If GridHelper.HasPendingChangesOrDeletions(GridView, _UpTextOld) Then
                Dim dialogDR As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case dialogDR
                    Case System.Windows.Forms.DialogResult.Yes
                        ' CloseEditor commits the value still in the cell editor. UpdateCurrentRow
                        ' then runs row validation and returns False if it fails, in which case
                        ' nothing is saved and closing is cancelled.
                        GridView.CloseEditor()
                        If GridView.UpdateCurrentRow Then
                            SaveData2(False)
                            ' Checking again after the save keeps the form open when some changes
                            ' are still pending, for example because a row did not save.
                            If GridHelper.HasPendingChangesOrDeletions(GridView, _UpTextOld) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case System.Windows.Forms.DialogResult.No
                    Case System.Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any column name missing from the grid throws, which skips every width after it and shows the
    ''' error in a 10-second alert.
    ''' </summary>
    Private Sub SetColumnWidths(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Id").Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144114034)).Width = 120
            GridView.Columns(CallerVerifier.GetString2(-1144098548)).Width = 40
            GridView.Columns(CallerVerifier.GetString2(-1144328379)).Width = 90
            GridView.Columns(CallerVerifier.GetString2(-1144821562)).Width = 50
            GridView.Columns(CallerVerifier.GetString2(-1144117404)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144102876)).Width = 40
            GridView.Columns(CallerVerifier.GetString2(-1144821547)).Width = 60
            GridView.Columns(CallerVerifier.GetString2(-1144821574)).Width = 60
            GridView.Columns(CallerVerifier.GetString2(-1144821620)).Width = 110
            GridView.Columns(CallerVerifier.GetString2(-1144181396)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144117424)).Width = 100

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Feature 84 check. On denial it closes the splash screen, shows the feature number
            ' with AppHelper.AppInfo, and sets _isFormClosed before Close so the closing prompt is
            ' skipped.
            If Not MainMenuHelper.IsFeatureAllowed(84, "SystemMessage83") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("SystemMessage3") & CStr(84) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("SystemMessage11"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _isFormClosed = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 1060, 600)

            ' Schema lookup for _BiaoShi; every column setting and the layout below depend on it.
            _XmlLayout = DataAccess2.GetTableSchema(_BiaoShi)
            If _XmlLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate("SystemMessage11"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Each call records a setting for one column in _XmlLayout. They must run before
            ' ApplyColumnLayout, which reads that layout.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144114034), CallerVerifier.GetString2(-1144031413), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144098548), CallerVerifier.GetString2(-1144246835), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144328379), CallerVerifier.GetString2(-1144118350), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144821562), CallerVerifier.GetString2(-1144821614), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117404), CallerVerifier.GetString2(-1144118336), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144102876), CallerVerifier.GetString2(-1144102885), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144821547), CallerVerifier.GetString2(-1144821547), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144821574), CallerVerifier.GetString2(-1144821574), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144821620), CallerVerifier.GetString2(-1144672855), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144181396), CallerVerifier.GetString2(-1144181396), _XmlLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117424), CallerVerifier.GetString2(-1144328533), _XmlLayout)

            _TableName = CallerVerifier.GetString2(-1144821635)
            _Wheres = String.Empty
            _IdCol = "Id"
            ' The query text is built once here and reused by every RefreshData call.
            sqlstring = DataAccess.JoinNonEmpty(_TableName, _Wheres, _IdCol)

            ' Order matters: the grid gets its columns only once RefreshData binds data, and
            ' ApplyColumnLayout and SetColumnWidths both work on those columns.
            RefreshData()
            GridHelper.ApplyColumnLayout(GridView, _XmlLayout, _CanShu)
            _UpChangeList = DataAccess.CreateBlankStrings(_CanShu.Count)
            _AddChangeList = DataAccess.CreateBlankStrings(_CanShu.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Calling the two handlers with Nothing applies the bar items' initial checked states
            ' to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetColumnWidths(GridView)

            ' Forces the grid to build its rows now, so FocusRowByValue can locate the requested
            ' key before the form is shown.
            GridControl.ForceInitialize()

            If _KeyVal <> "-1" Then GridHelper.FocusRowByValue(GridView, _KeyVal, _KeyCol)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Form1_Load:" & ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form and bar texts are translated even when loading failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    '刷新
    Private Sub RefreshData()
        ' Shows the wait form while loading. Errors are swallowed, and the Finally always closes
        ' the splash, so a failed load leaves the grid bound to its previous data.
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloading discards unsaved grid state, so the shared tracking list is cleared to
            ' match.
            _UpTextOld.Clear()

            GridControl.DataSource = DataAccess2.FillDataTable(sqlstring, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        RefreshData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes deletes. No and Cancel both do nothing, and the default button is No.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, _UpTextOld, _KeyCol) '删除
            End If
        Catch ex As Exception

        End Try
    End Sub

    '打印
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    '查找面板
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' The find panel is enabled and pinned open only while the bar item is checked; unchecking
        ' disables it and hides it.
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

    '查找行
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    '提交
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the open cell editor, and UpdateCurrentRow runs ValidateRow. The
        ' save runs only if that validation passes, and the grid is reloaded afterwards.
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then
            SaveData2(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem is disabled for the duration so the button cannot start a second save, and Finally
    ''' re-enables it even after an error. The capacity warning and the optional reload happen only
    ''' when the helper reports success; the closing path passes False because the form is about to
    ''' close.
    ''' </summary>
    Private Sub SaveData2(ByVal ReLoadData As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, _BiaoShi, _TableName, _KeyCol, _XmlLayout, _CanShu, _UpChangeList, _UpTextOld, Nothing, Nothing, False) Then
                ExportHelper.ShowCapacityWarning()
                If ReLoadData Then
                    RefreshData()
                End If
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog when ValidateRow rejects a row, and the row
    ''' stays in edit mode.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Rejects the row when this column is empty; it is the same first column that
            ' SetColumnWidths sizes to 120.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144114034), e, True)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key in the grid asks for the same confirmation as DeleteItem before deleting the
    ''' selected rows.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, _UpTextOld, _KeyCol) '删除
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    '新增行
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    '全选
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    '新增行
    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves with validation and reload, F7 deletes after confirmation; each
    ''' reuses the matching bar-item handler.
    ''' </summary>
    Private Sub GridForm5_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
