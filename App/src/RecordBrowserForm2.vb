' Shows the rows of one table in an editable DevExpress grid so the user can add, edit, delete,
' search and print them and save the changes. Load checks a feature permission, reads the table's
' column schema, fetches the rows through GetDataFromDB and applies the column layout. The schema,
' sAllColumns and sShowText filled there are handed back to GridHelper on every save and delete.
' An edit goes through ValidateRow and UpdateCurrentRow before SaveData runs, and closing with
' pending changes asks the user first. After a successful save, closing refreshes the caller's
' LookUpEdit and may point it at the table's largest key.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class RecordBrowserForm2
    ''' <summary>
    ''' LookUpEdit passed in by the caller. It is only read on close, and only after a save
    ''' succeeded.
    ''' </summary>
    Private _LookupEdit As DevExpress.XtraEditors.LookUpEdit
    Private sTableName As String = "tinvItemCurrs" 'اسم الجدول المطلوب عرضه
    ''' <summary>
    ''' Column schema from GetTableSchema in Load. It stays Nothing until Load runs, and a Nothing
    ''' Fields list closes the form.
    ''' </summary>
    Private dtSetting_ColumnsName As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load. Its count sizes the two blank lists that follow.
    ''' </summary>
    Private sAllColumns As New List(Of String)
    ''' <summary>
    ''' Name of the key column, "Id" by default. It is used in the MAX query on close, in
    ''' FocusRowByValue, in deletes and in saves.
    ''' </summary>
    Private sCodeShowData As String
    ''' <summary>
    ''' Key value of the row to focus after load. "-1" means no row is focused.
    ''' </summary>
    Private sLookuUnit As String
    Private sSourceTable As String
    Private sDataSource As String
    Private sIdColumn As String
    Private sSearchColumn As String
    Private vsInvisibleColumn As New List(Of String)
    Private vsReadOnlyColumn As New List(Of String)
    ''' <summary>
    ''' Shared with GridHelper's pending-change, delete and save calls. GetDataFromDB clears it on
    ''' every reload.
    ''' </summary>
    Private sShowText As New List(Of String)
    ''' <summary>
    ''' Row count right after the first fetch. On close, a grid holding more rows than this counts
    ''' as having had rows added.
    ''' </summary>
    Private iRowOfGrid As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True. It gates the LookUpEdit refresh in
    ''' frmClose.
    ''' </summary>
    Private _IsSaved As Boolean = False
    ''' <summary>
    ''' Set when the feature check fails so FormClosing returns at once, without the unsaved-changes
    ''' prompt.
    ''' </summary>
    Private ___InsteadClose As Boolean = False

    ''' <summary>
    ''' showAddNew shows or hides FindPanelItem and showDelete shows or hides AutoFilterItem.
    ''' toolstrip_DataGroup becomes the row key that Load focuses.
    ''' </summary>
    Public Sub New(Optional _CodeShowData As String = "Id", Optional _TitleForm As String = "", Optional toolstrip_DataGroup As String = "-1", Optional showAddNew As Boolean = True, Optional showDelete As Boolean = True, Optional showPrint As Boolean = True, Optional _LookupEditObj As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()
        sCodeShowData = _CodeShowData
        If _TitleForm.Length > 0 Then
            Me.Text = _TitleForm
        End If
        _LookupEdit = _LookupEditObj
        sLookuUnit = toolstrip_DataGroup
        If showAddNew Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If showDelete Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Window bounds are saved on every close. The lookup work runs only after a save and with a
    ''' LookUpEdit. For example, if Load saw 5 rows and the user added and saved 2, then 7 &gt; 5,
    ''' so a failing ValidateLookUpEdit sets EditValue to the largest key.
    ''' </summary>
    Private Sub frmClose(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _IsSaved = True Then
            If _LookupEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_LookupEdit)

                ' VB's And evaluates both operands, so ValidateLookUpEdit is always called here.
                If Not GridHelper.ValidateLookUpEdit(_LookupEdit, String.Empty, False, False) And GridView.DataRowCount > iRowOfGrid Then
                    _LookupEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & sCodeShowData & ") as idKey FROM " & sTableName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed, so an error in the prompt or the save lets the close go ahead.
    ''' </summary>
    Private Sub FormClosing__(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ___InsteadClose Then
                Exit Sub
            End If

            If GridHelper.HasPendingChangesOrDeletions(GridView, sShowText) Then
                ' Yes saves and then closes unless the save fails, No closes and drops pending
                ' edits, Cancel keeps the form open. The default button is No.
                Dim resultDr As Integer = XtraMessageBox.Show(TranslationModule.Translate("هل تريد الاستمرار بالاغلاق؟"), TranslationModule.Translate("تأكيد اغلاق النافذة"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If resultDr = DialogResult.Yes Then
                    ' CloseEditor pushes the open cell's value into the row. UpdateCurrentRow then
                    ' runs ValidateRow and returns False for an invalid row, so nothing is saved
                    ' and the form stays open.
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow() Then
                        SaveData(False)
                        ' SaveData(False) does not reload the grid, so any changes still pending
                        ' here mean the save did not take and the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, sShowText) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If

                ElseIf resultDr = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch ex1 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Columns are looked up by name. A missing column throws, and the empty Catch skips the
    ''' remaining width.
    ''' </summary>
    Private Sub SetGridColumnsLayout(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("CurrName").Width = 130
            GridView.Columns("CurrAbbr").Width = 300

        Catch ex1 As Exception

        End Try

    End Sub

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(78, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("قم بتفعيل الخاصية المطلوبة لتتمكن من الاستفادة منها") & 78 & " للاشتراك بالخاصية اتصل بشركة " & AppHelper.AppInfo, TranslationModule.Translate("عفوا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The flag is set before Close so the FormClosing handler skips its pending-change
                ' check.
                ___InsteadClose = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            dtSetting_ColumnsName = DataAccess2.GetTableSchema(sTableName)
            If dtSetting_ColumnsName.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("تحتاج الى اعداد الحقول في القواعد الاساسية"), TranslationModule.Translate("عفوا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' These schema edits must come before ApplyColumnLayout reads the schema at
            ' GridHelper.ApplyColumnLayout below.
            GridHelper.SetColumnLayoutValue("CurrName", "bic_readonly", dtSetting_ColumnsName)
            GridHelper.SetColumnLayoutValue("CurrAbbr", "ShowForGrid", dtSetting_ColumnsName)
            sSourceTable = "" & sTableName
            sIdColumn = String.Empty
            sSearchColumn = "CurrName"
            ' The id column is empty here, so only the table and search column are passed on as
            ' non-empty parts.
            sDataSource = DataAccess.JoinNonEmpty(sSourceTable, sIdColumn, sSearchColumn)

            GetDataFromDB()
            ' Captured before any user edit, as the baseline that frmClose compares against.
            iRowOfGrid = GridView.DataRowCount
            GridHelper.ApplyColumnLayout(GridView, dtSetting_ColumnsName, sAllColumns)

            ' Both lists are sized to the column count. vsInvisibleColumn is later passed into
            ' every save.
            vsInvisibleColumn = DataAccess.CreateBlankStrings(sAllColumns.Count)
            vsReadOnlyColumn = DataAccess.CreateBlankStrings(sAllColumns.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers directly applies the buttons' current checked state to
            ' the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetGridColumnsLayout(GridView)

            ' Forces the grid to build its rows so FocusRowByValue can find the target row.
            GridControl.ForceInitialize()
            If sLookuUnit <> "-1" Then
                GridHelper.FocusRowByValue(GridView, sLookuUnit, sCodeShowData)
            End If
        Catch ec As Exception
            GridHelper.ShowTimedAlert(ec.Message.ToString, 10000)
        Finally
            ' Translation is in Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub GetDataFromDB()
        Try
            ' The wait form is closed in Finally, so a failed fetch never leaves it open. Errors
            ' from the fetch are swallowed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloaded rows replace any tracked state, so the shared list starts empty again.
            sShowText.Clear()
            ' Rows are fetched sorted by idKey descending.
            GridControl.DataSource = DataAccess2.FillDataTable(sDataSource, "idKey desc")

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#Region "Form Action"
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        GetDataFromDB()
    End Sub

    Private Sub DeleteRowsItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteRowsItem.ItemClick
        Try
            Dim resultDr As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("هل تريد بالتأكيد الحذف؟"), TranslationModule.Translate("حذف البيانات"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resultDr = DialogResult.Yes Then
                ' Deletion only runs on Yes. No and Cancel both leave the rows untouched.
                GridHelper.CollectAndDeleteSelectedRows(GridView, sShowText, sCodeShowData)
            Else
                Return
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both print buttons open the same preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub UpdateRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UpdateRowItem.ItemClick
        ' CloseEditor commits the open cell, and UpdateCurrentRow returns False when ValidateRow
        ' rejects the row, so no save is attempted.
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() Then
            ' Passing True makes SaveData reload the grid after a successful save.
            SaveData(True)
        End If
    End Sub

#End Region
#Region "Pub Function"

    ''' <summary>
    ''' The button is disabled while saving to block a second click, then re-enabled in Finally even
    ''' if the save throws. Only a True result marks the form as saved. The close path passes False
    ''' so the grid is not reloaded before its pending-change recheck.
    ''' </summary>
    Private Sub SaveData(ByVal showAddNew As Boolean)
        Try
            UpdateRowItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, sTableName, sSourceTable, sCodeShowData, dtSetting_ColumnsName, sAllColumns _
                                        , vsInvisibleColumn, sShowText, Nothing, Nothing, False) Then
                _IsSaved = True
                If showAddNew = True Then
                    GetDataFromDB()
                End If
            End If
        Catch ex1 As Exception
        Finally
            UpdateRowItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's default error dialog. The invalid row stays focused, and
        ' UpdateCurrentRow returns False.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub frmValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' A row with an empty CurrName fails validation.
            GridHelper.ValidateColumnNotEmpty(view, "CurrName", e, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key on the grid asks for the same confirmation as the delete button.
    ''' </summary>
    Private Sub frm_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim resultDr As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("هل تريد بالتأكيد الحذف؟"), TranslationModule.Translate("حذف البيانات"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resultDr = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, sShowText, sCodeShowData)
            Else
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same commit-and-save path as UpdateRowItem.
    ''' </summary>
    Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        UpdateRowItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        ' Runs the confirm-and-delete path.
        DeleteRowsItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub DeleteRowsMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteRowsMenuItem.Click
        ' Selects every row, for example to delete them all.
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes.
    ''' </summary>
    Private Sub frmKeyDownF(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            UpdateRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteRowsItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' A DBNull CurrAbbr becomes an empty starting path. Whatever BrowseForExistingFile returns is
    ''' written back into the focused row's CurrAbbr.
    ''' </summary>
    Private Sub BrowseFileItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BrowseFileItem.ItemClick
        Try
            Dim vName As String = String.Empty
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("CurrAbbr")) Is DBNull.Value Then
            Else
                vName = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("CurrAbbr")))
            End If
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("CurrAbbr"), AppHelper.BrowseForExistingFile(vName, False, String.Empty))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        BrowseFileItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' An integer column Tag is applied as the text editor's MaxLength, which caps how many
            ' characters can be typed into that column.
            If (TypeOf GridView.FocusedColumn.Tag Is Integer) AndAlso (TypeOf GridView.ActiveEditor Is TextEdit) Then
                CType(GridView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Min(GridView.FocusedColumn.Tag, Integer.MaxValue)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CloseMenuItem_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Try
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("CurrAbbr")) Is DBNull.Value Then
            Else
                ' CurrAbbr is passed to Process.Start, which opens that path with its associated
                ' program. Failures are swallowed silently.
                Process.Start(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("CurrAbbr")))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenFileItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenFileItem.ItemClick
        CloseMenuItem_Click(Nothing, Nothing)
    End Sub

#End Region

End Class
