' A DevExpress grid form for editing the rows of the mblagh_status table, with a lookup editor on
' the status column. Load checks feature access, reads the table schema into rp and maps column
' layouts, then builds a query that initData runs to fill the grid. Edits stay in the grid until
' Save or the closing prompt passes them, with baseObjects, updatedValues and masterIds, to
' GridHelper.SaveModifiedGridRows. masterIds is shared with GridHelper's delete and pending-change
' helpers, and each reload clears it. vInit is set only when Load closes the form early, so
' FormClosing then skips the unsaved-changes prompt.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordsForm4

    ''' <summary>
    ''' Lookup from the calling form, refreshed in FormClosed so that it shows rows added or changed
    ''' here; it stays Nothing when the form is opened without one.
    ''' </summary>
    Private lViewt As LookUpEdit
    ''' <summary>
    ''' Table key passed to GetTableSchema in Load and to SaveModifiedGridRows.
    ''' </summary>
    Private uid As String = "mblagh_status"
    ''' <summary>
    ''' Schema read in Load; if its Fields is Nothing, Load closes the form before any data is
    ''' loaded.
    ''' </summary>
    Private rp As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sets the size of updatedValues and
    ''' originValues.
    ''' </summary>
    Private baseObjects As New List(Of String)
    Private uText As String
    Private sFilter As String
    Private changeStatus As String
    Private defaultSql As String
    Private blgStatus As String
    Private StatusId As String
    Private updatedValues As New List(Of String)
    Private originValues As New List(Of String)
    ''' <summary>
    ''' Shared with GridHelper's delete and pending-change helpers; initData clears it on every
    ''' reload.
    ''' </summary>
    Private masterIds As New List(Of String)
    ''' <summary>
    ''' One repository item serves both the status column editor and the child form opened from
    ''' ChooseItem.
    ''' </summary>
    Private lookItem As New RepositoryItemLookUpEdit
    Private vInit As Boolean = False

    Sub New(Optional sKey As String = "Id",
                Optional Titel As String = "",
                Optional zTag As String = "-1",
                Optional bAdd As Boolean = True,
                Optional bDel As Boolean = True,
                Optional bCopy As Boolean = True,
                Optional lok As LookUpEdit = Nothing)

        ' Dieser aufruf ist für den win-forms designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        uText = sKey
        ' An empty title keeps the designer's caption.
        If Titel.Length > 0 Then Me.Text = Titel
        Me.lViewt = lok
        Me.sFilter = zTag
        ' bAdd sets the visibility of the find-panel toggle and bDel that of the auto-filter
        ' toggle; the bCopy parameter is not used.
        If bAdd = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If bDel = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub frmTemplate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If lViewt IsNot Nothing Then
            GridHelper.RefreshLookUpValue(lViewt)
        End If
    End Sub

    Private Sub frmTemplate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set only when Load closes the form early; the Close call there must not raise the
            ' unsaved-changes prompt.
            If vInit Then Exit Sub
            ' The answer defaults to No (Button2), and No lets the form close without saving.
            If GridHelper.HasPendingChangesOrDeletions(GridViewValue, masterIds) Then
                Dim apswer = XtraMessageBox.Show(TranslationModule.Translate("عفوًا لقد قمت بتغيير ببيانات الجدول" &
                    Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                    "هل تريد حفظ التعديلات الاخيرة"), TranslationModule.Translate("تنبيه"),
                    System.Windows.Forms.MessageBoxButtons.YesNoCancel,
                    System.Windows.Forms.MessageBoxIcon.Question,
                    System.Windows.Forms.MessageBoxDefaultButton.Button2)
                If apswer = DialogResult.Yes Then
                    GridViewValue.CloseEditor()
                    ' False when the row fails ValidateRow; the save is then skipped and the form
                    ' stays open.
                    If GridViewValue.UpdateCurrentRow Then
                        ' False skips the reload, since the form is closing; if changes are still
                        ' pending after the save, the close is cancelled.
                        UpdateData(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridViewValue, masterIds) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf apswer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub InitLookupColumn(view As GridView)
        Try
            ' The query is kept in Tag and passed on to the binding call.
            lookItem.Tag = "select mblagh_status_id, mblagh_status_TEXT from DB_009." & DataAccess.FormatLabelText("mblagh_status", "", False) & ""
            GridHelper.BindRepositoryLookUpFromFile(lookItem, CStr(lookItem.Tag), "mblagh_status_id", "mblagh_status_TEXT", "", False, 14)
            DataGrid.RepositoryItems.Add(lookItem)
            GridViewValue.Columns("mblagh_status_Id").ColumnEdit = lookItem
            GridViewValue.Columns("mblagh_status_id").Visible = True
            GridViewValue.Columns("mblagh_status_eidt").Width = 120
            GridViewValue.Columns("mblagh_status_Id").Width = 70
        Catch
        End Try
    End Sub

    Private Sub frmTemplate_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' When access is refused the form is closed, but there is no Exit Sub, so the steps
            ' below still run.
            If Not MainMenuHelper.IsFeatureAllowed(84, "mblagh_status") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("لقد تخطت الحد المسموح به في الوصول الى السيستم") & 84 & " مع تحيات " & AppHelper.AppInfo, TranslationModule.Translate("تنبيه"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                vInit = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 620, 600)
            rp = DataAccess2.GetTableSchema(uid)
            If rp.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("هناك خطأ في قراءة ملف التهيئة"), TranslationModule.Translate("تنبيه"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                vInit = True
                Me.Close()
                Exit Sub
            End If
            ' Maps each grid column to the layout value held in rp before the query and the column
            ' layout are built from it.
            GridHelper.SetColumnLayoutValue("mblagh_status_eidt", "Mq_x", rp)
            GridHelper.SetColumnLayoutValue("mblagh_status_Id", "mblagh_status_TEXT", rp)
            changeStatus = "mblagh_status_eidt"
            blgStatus = ""
            StatusId = "mblagh_status_id"
            ' Builds the query string that initData passes to FillDataTable from the three column
            ' names; blgStatus is empty here.
            defaultSql = DataAccess.JoinNonEmpty(changeStatus, blgStatus, StatusId)
            initData()
            ' initData leaves DataSource unchanged on failure; on first load that is Nothing, so
            ' the layout setup is skipped.
            If DataGrid.DataSource Is Nothing Then Exit Sub
            GridHelper.ApplyColumnLayout(GridViewValue, rp, baseObjects)
            updatedValues = DataAccess.CreateBlankStrings(baseObjects.Count)
            originValues = DataAccess.CreateBlankStrings(baseObjects.Count)
            GridViewValue.OptionsView.ColumnAutoWidth = True
            ' Both handlers are called with Nothing so the grid matches the toggles' current
            ' checked state before the first display.
            bbiSearchPanel_CheckedChanged(Nothing, Nothing)
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            InitLookupColumn(GridViewValue)
            ' The grid must have its rows before FocusRowByValue can find one. "-580z" skips
            ' focusing; the default zTag of "-1" is still searched for in the uText column.
            DataGrid.ForceInitialize()
            If sFilter <> "-580z" Then
                GridHelper.FocusRowByValue(GridViewValue, sFilter, uText)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("??????? ????? ?????" & ex.Message.ToString, 10000)
        Finally
            ' Runs on every exit path, including the early returns.
            TranslationModule.TranslateForm(Me, BarManagerValue, Nothing)
        End Try
    End Sub

    Private Sub initData()
        Try
            ' The catch also closes the wait form so the error box is not hidden behind it; the
            ' extra close in Finally then does nothing visible.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloading drops any pending deletions along with the unsaved grid edits, and no
            ' prompt is shown first.
            masterIds.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(defaultSql, "blgStatus")
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("تنبيه"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads at once, so unsaved edits are lost without asking.
    ''' </summary>
    Private Sub bbiRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles InfoItem.ItemClick
        initData()
    End Sub

    Private Sub bbiDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("هل تود بالفعل حذف جميع الصفوف المحددة في الجدول؟"), TranslationModule.Translate("تنبيه"), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Runs only when the answer is Yes; No and Cancel both do nothing.
                GridHelper.CollectAndDeleteSelectedRows(GridViewValue, masterIds, uText)
            End If
        Catch
        End Try
    End Sub

    Private Sub bbiPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshButton.ItemClick, PrintButton.ItemClick
        GridViewValue.ShowPrintPreview()
    End Sub

    Private Sub bbiSearchPanel_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            GridViewValue.OptionsFind.AllowFindPanel = True
            GridViewValue.OptionsFind.AlwaysVisible = True
            GridViewValue.ShowFindPanel()
        Else
            GridViewValue.OptionsFind.AllowFindPanel = False
            GridViewValue.OptionsFind.AlwaysVisible = False
            GridViewValue.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridViewValue.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub bbiSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveButton.ItemClick
        ' CloseEditor commits the cell being edited, and UpdateCurrentRow runs ValidateRow, so a
        ' row that fails validation is never saved.
        GridViewValue.CloseEditor()
        If GridViewValue.UpdateCurrentRow Then
            UpdateData(True)
        End If
    End Sub

    Private Sub UpdateData(ByVal zInit As Boolean)
        Try
            ' Disabled for the duration of the save so it cannot be started again; Finally
            ' re-enables it even when the save throws.
            SaveButton.Enabled = False
            ' Only a successful save shows the capacity warning and, when zInit is True, reloads
            ' the grid.
            If GridHelper.SaveModifiedGridRows(Me, GridViewValue, uid, changeStatus, uText, rp, baseObjects, updatedValues, masterIds, Nothing, Nothing, False) Then
                ExportHelper.ShowCapacityWarning()
                If zInit = True Then
                    initData()
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("تنبيه"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridViewValue.InvalidRowException
        ' Turns off the grid's own error dialog, so only the errors ValidateRow sets on the
        ' columns are shown.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridViewValue.ValidateRow
        Try
            Dim view As GridView = sender
            ' Both the edit column and the status lookup column must have a value; an exception
            ' here is swallowed.
            GridHelper.ValidateColumnNotEmpty(view, "mblagh_status_eidt", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "mblagh_status_Id", e, True)
        Catch
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Same confirmation and deletion as bbiDelete_ItemClick.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("هل تود بالفعل حذف جميع الصفوف المحددة في الجدول؟"), TranslationModule.Translate("تنبيه"), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridViewValue, masterIds, uText)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        bbiSave_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub PrintPreviewMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewMenuItem.Click
        ' This menu item runs the delete confirmation, not a print preview.
        bbiDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        GridViewValue.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridViewValue.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridViewValue.ClearSelection()
    End Sub

    Private Sub bbiAddRow_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridViewValue.AddNewRow()
    End Sub

    Private Sub frmTemplate_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes the selected rows.
        If e.KeyCode = Keys.F5 Then bbiAddRow_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then bbiSave_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then bbiDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridViewValue.ShownEditor
        Try
            ' A column Tag that is an Integer limits the text length; any other Tag leaves the
            ' editor's limit unchanged.
            If TypeOf GridViewValue.FocusedColumn.Tag Is Integer AndAlso TypeOf GridViewValue.ActiveEditor Is TextEdit Then
                Dim mask = CType(GridViewValue.ActiveEditor, TextEdit).Properties
                ' The sign is dropped, so a Tag of -50 gives a MaxLength of 50, the same as 50.
                mask.MaxLength = Math.Abs(GridViewValue.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("??????? ????? ????? ???????" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ChooseItem.ItemClick
        ' Opens a child form on the mblagh_status table and passes lookItem to it, so the lookup
        ' in the grid is the one that form works with.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate("قم بادخال مكان الملف"), "mblagh_status", "mblagh_status_id", TranslationModule.Translate("mblagh_status_TEXT"), Nothing, 350, 600, "", lookItem, 0)
    End Sub

    Private Sub ChooseMenuItem_Click(sender As Object, e As EventArgs) Handles ChooseMenuItem.Click
        BarButtonItem1_ItemClick(Nothing, Nothing)
    End Sub
End Class
