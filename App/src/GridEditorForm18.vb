' Shows the rows of one database table in a DevExpress grid, lets the user add, edit and delete
' them, and writes the changes back through GridHelper. Loading reads the column schema from
' SQLcmd, binds the data queried by SQLShow, then applies the layout, lookup editors and widths,
' all of which need the grid's columns to exist. Edits and deletions stay pending in the grid and
' in v_GriddeleteNow until Save, F6 or the closing prompt calls GridView1_Update. ReloadData
' throws away pending deletions. ValidateRow decides whether an edited row may be committed, and
' InitNewRow seeds each new row so that it fails that rule until it is filled in.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class GridEditorForm18
    ''' <summary>
    ''' Lookup passed in by the caller; it is refreshed when this form closes, so the caller sees
    ''' rows added or changed here.
    ''' </summary>
    Private lookUp_Pp As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Query used twice: to read the column schema on load, and again when saving modified rows.
    ''' </summary>
    Private SQLcmd As String = "Select ID, M, N from sr"

    ''' <summary>
    ''' Column schema from GetTableSchema. Its Fields being Nothing means the schema could not be
    ''' read, and loading stops.
    ''' </summary>
    Private v_Info As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout during load. Its Count sets the size of the blank field-name and
    ''' editable lists.
    ''' </summary>
    Private v_GridCaption As List(Of String) = New List(Of String)

    Private tableKeyV As String
    Private keyField As String
    Private idKeyV As String
    Private idKey As String

    Private nameV As String
    Private SQLShow As String
    Private SQLShowV As String
    Private tableKey As String

    Private v_GridfieldName As List(Of String) = New List(Of String)
    Private v_GridEditable As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Deleted rows waiting for a save. The closing check reads it, SaveModifiedGridRows receives
    ''' it, and ReloadData clears it.
    ''' </summary>
    Private v_GriddeleteNow As List(Of String) = New List(Of String)
    Private v_GridVisible As List(Of String) = New List(Of String)
    Private v_GridType As List(Of String) = New List(Of String)

    Private repositoryItemLookUpEdit_NhanVien_Tao As New RepositoryItemLookUpEdit
    Private repositoryItemLookUpEdit_NhanVien_CapNhat As New RepositoryItemLookUpEdit
    Private repositoryItemLookUpEdit_My_CalculatorTextEdit As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' Set only when the feature check fails, so that closing skips the unsaved-changes prompt.
    ''' </summary>
    Private isCloseForm As Boolean = False

#Region "1. Form"
    ''' <summary>
    ''' keyFieldName becomes keyField, which names the key field used when focusing and deleting rows.
    ''' AllowAutoFilter shows or hides the search toggle, and AllowIdColumn shows or hides the auto
    ''' filter toggle.
    ''' </summary>
    Public Sub New(Optional ByVal keyFieldName As String = "Id", Optional ByVal nameForm As String = "", Optional ByVal FilTer As String = "-1", Optional ByVal AllowAutoFilter As Boolean = True, Optional ByVal AllowIdColumn As Boolean = True, Optional ByVal AllowSearchButton As Boolean = True, Optional ByVal PpObj As DevExpress.XtraEditors.LookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        keyField = keyFieldName

        If nameForm.Length > 0 Then Me.Text = nameForm

        lookUp_Pp = PpObj

        ' Key value of the row to focus after loading; the default "-1" means no row is focused.
        idKey = FilTer

        If AllowAutoFilter = True Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If AllowIdColumn = True Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub Frm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears this form from the registry that Load filled, so nothing keeps reaching a
            ' closed form.
            ServiceRegistry.SetGridEditorForm18(Nothing)
            FormLauncher.SaveFormBounds(Me)

            If Not lookUp_Pp Is Nothing Then GridHelper.RefreshLookUpValue(lookUp_Pp)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Lets a form that is being rejected at load close without asking about unsaved
            ' changes.
            If isCloseForm = True Then Return

            Dim kq As Integer

            If GridHelper.HasPendingChangesOrDeletions(DataView, v_GriddeleteNow) = True Then
                ' Button2 (No) is the default, so pressing Enter closes the form and discards the
                ' pending edits.
                kq = XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn lưu thay đổi"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If kq = DialogResult.Yes Then
                    ' Commits the value in the open cell editor first; otherwise the last typed
                    ' value would not reach the row being saved.
                    DataView.CloseEditor()
                    ' UpdateCurrentRow runs ValidateRow. If the current row is invalid the save is
                    ' skipped and the close is cancelled. The form is closing, so the save passes
                    ' False and does not reload.
                    If DataView.UpdateCurrentRow Then GridView1_Update(False) Else e.Cancel = True
                    ' A failed save leaves the changes pending, so the form stays open.
                    If GridHelper.HasPendingChangesOrDeletions(DataView, v_GriddeleteNow) Then e.Cancel = True
                ElseIf kq = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch

        End Try

    End Sub

    Private Sub Frm_Moi_Sua_ChiTietHoaDon_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Checks the form's feature number through MainMenuHelper; when it is not allowed, the
            ' splash screen is closed before the error box is shown.
            If Not MainMenuHelper.IsFeatureAllowed(92, "") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Ứng dụng") & 92 & " hiện chưa đăng ký! " & AppHelper.AppInfo, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                isCloseForm = True
                Me.Close()
            End If

            ' Registers this instance; FormClosed sets the registry entry back to Nothing.
            ServiceRegistry.SetGridEditorForm18(Me)
            ' Restores the size and position saved by SaveFormBounds on the last close, with 850
            ' by 600 as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 850, 600)

            v_Info = DataAccess2.GetTableSchema(SQLcmd)
            If v_Info.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Không truy cập được danh sách cột"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Sets layout values for five columns in the schema before ApplyColumnLayout uses it
            ' below.
            GridHelper.SetColumnLayoutValue("mabm", "CTBM", v_Info)
            GridHelper.SetColumnLayoutValue("TenKho", "CaNhap", v_Info)
            GridHelper.SetColumnLayoutValue("Giaspkogiaban", "PhiKho", v_Info)
            GridHelper.SetColumnLayoutValue("chietkhauloai1", "", v_Info)
            GridHelper.SetColumnLayoutValue("chietkhauloai2", "", v_Info)

            nameV = "ctbm"

            SQLShowV = String.Empty

            tableKey = "ID"

            ' SQLShow, built from these three parts, is the query ReloadData runs to fill the
            ' grid.
            SQLShow = DataAccess.JoinNonEmpty(nameV, SQLShowV, tableKey)

            ' Must run before the layout and editor steps, because the grid's columns come from
            ' the bound table. Without them, Columns(name) gives Nothing and those steps throw
            ' into their alert handlers.
            ReloadData()

            GridHelper.ApplyColumnLayout(DataView, v_Info, v_GridCaption)

            ' One blank entry per caption; v_GridfieldName is later handed to
            ' SaveModifiedGridRows.
            v_GridfieldName = DataAccess.CreateBlankStrings(v_GridCaption.Count)
            v_GridEditable = DataAccess.CreateBlankStrings(v_GridCaption.Count)

            DataView.OptionsView.ColumnAutoWidth = True

            ' Calls the toggle handlers directly so the grid matches the toggles' current Checked
            ' states before the user clicks anything.
            BarCheckItem_Search_CheckedChanged(Nothing, Nothing)
            BarCheckItem_AutoFilter_CheckedChanged(Nothing, Nothing)

            setLookUpColumns()
            changeColumn_GridView(DataView)

            ' Forces the grid to build its rows now so that FocusRowByValue can find the row
            ' holding idKey.
            DataGrid.ForceInitialize()

            If idKey <> "-1" Then
                GridHelper.FocusRowByValue(DataView, idKey, keyField)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs even if loading failed, so captions are translated on every path.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub setLookUpColumns()
        Try
            ' Each editor gets an empty Tag, which is then passed as the binding argument. The
            ' first editor passes "" as the third argument and the other two pass "ID".
            repositoryItemLookUpEdit_My_CalculatorTextEdit.Tag = ""
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEdit_My_CalculatorTextEdit, CStr(repositoryItemLookUpEdit_My_CalculatorTextEdit.Tag), "", "", String.Empty, False, 14)
            ' Each editor is added to the grid's repository before it is assigned as a column
            ' editor, so that the grid holds it. It goes on mabm; the next two go on TenKho and
            ' Giaspkogiaban.
            DataGrid.RepositoryItems.Add(repositoryItemLookUpEdit_My_CalculatorTextEdit)
            DataView.Columns("mabm").ColumnEdit = repositoryItemLookUpEdit_My_CalculatorTextEdit

            repositoryItemLookUpEdit_NhanVien_Tao.Tag = ""
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEdit_NhanVien_Tao, CStr(repositoryItemLookUpEdit_NhanVien_Tao.Tag), "ID", "", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(repositoryItemLookUpEdit_NhanVien_Tao)
            DataView.Columns("TenKho").ColumnEdit = repositoryItemLookUpEdit_NhanVien_Tao

            repositoryItemLookUpEdit_NhanVien_CapNhat.Tag = ""
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEdit_NhanVien_CapNhat, CStr(repositoryItemLookUpEdit_NhanVien_CapNhat.Tag), "ID", "", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(repositoryItemLookUpEdit_NhanVien_CapNhat)
            DataView.Columns("Giaspkogiaban").ColumnEdit = repositoryItemLookUpEdit_NhanVien_CapNhat
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub changeColumn_GridView(ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' ID stays in the bound table for saving and focusing, but is hidden from the user.
            DataView.Columns("ID").Visible = False
            DataView.Columns("mabm").Width = 90
            DataView.Columns("TenKho").Width = 200
            DataView.Columns("Giaspkogiaban").Width = 150
            DataView.Columns("chietkhauloai1").Width = 130
            DataView.Columns("chietkhauloai2").Width = 130
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Sub ReloadData()
        Try
            ' Wait form shown during the query; the Finally block closes it even when the fill
            ' fails.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Pending deletions belong to the data being replaced, so they are dropped before the
            ' grid is rebound.
            v_GriddeleteNow.Clear()

            DataGrid.DataSource = DataAccess2.FillDataTable(SQLShow, "")
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    Public Sub HandleReloadClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        ReloadData()
    End Sub

#End Region
#Region "2. Grid"

    Private Sub BarButtonItem_Delete_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn xóa các dòng dữ liệu đã chọn"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' Deletion only asks first; the keys gathered from keyField go into v_GriddeleteNow
            ' and stay pending until a save.
            GridHelper.CollectAndDeleteSelectedRows(DataView, v_GriddeleteNow, keyField)
        Catch

        End Try
    End Sub

    Private Sub BarButtonItem_Print_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        ' Both the print item and the preview item open the preview, from which printing is done.
        DataView.ShowPrintPreview()
    End Sub

    Private Sub BarCheckItem_Search_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            ' AlwaysVisible keeps the find panel open while the toggle is checked; clearing both
            ' flags removes it entirely when unchecked.
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem_AutoFilter_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

#End Region
#Region "3. Update"
    Private Sub BarButtonItem_Save_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        ' Same commit then validate order as the closing prompt. The save reloads afterward so the
        ' grid shows the saved table.
        If DataView.UpdateCurrentRow Then GridView1_Update(True)
    End Sub
    Private Sub GridView1_Update(ByVal kq_Reload_Form As Boolean)
        Try
            ' A reload happens only when the save reports success, so a failed save keeps the
            ' user's edits on screen.
            If GridHelper.SaveModifiedGridRows(Me, DataView, SQLcmd, nameV, keyField, v_Info, v_GridCaption, v_GridfieldName, v_GriddeleteNow, Nothing, Nothing, False) Then

                If kq_Reload_Form = True Then
                    ReloadData()
                End If
            End If
        Catch
        End Try
    End Sub

#End Region
#Region "4. Exception"
    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Stops the grid's own error dialog. The invalid row stays open for editing, and the
        ' column errors set in ValidateRow show the reason.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Mabm, TenKho and Giaspkogiaban must each be non-empty.
            GridHelper.ValidateColumnNotEmpty(gridView, "mabm", e, True)
            GridHelper.ValidateColumnNotEmpty(gridView, "TenKho", e, True)
            GridHelper.ValidateColumnNotEmpty(gridView, "Giaspkogiaban", e, True)

            ' At least one of the two chietkhauloai columns must hold text. For example, with both
            ' "" the row is invalid and the error is shown on chietkhauloai2. With chietkhauloai1
            ' = "5" the row passes and the error is cleared.
            If gridView.GetRowCellValue(e.RowHandle, "chietkhauloai2").ToString.Length > 0 Or gridView.GetRowCellValue(e.RowHandle, "chietkhauloai1").ToString.Length > 0 Then
                gridView.SetColumnError(gridView.Columns("chietkhauloai2"), "")
            Else
                e.Valid = False
                gridView.SetColumnError(gridView.Columns("chietkhauloai2"), TranslationModule.Translate("Không thỏa mãn điều kiện"))
            End If
        Catch

        End Try
    End Sub

#End Region
#Region "5. Input"
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Delete key on the grid does the same confirm-and-delete as the toolbar button.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn xóa các dòng dữ liệu đã chọn"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(DataView, v_GriddeleteNow, keyField)
        End If
    End Sub

    Private Sub ToolStripMenuItem_Save_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        ' Context menu mapping: CopyMenuItem saves, PrintMenuItem deletes, ExportMenuItem adds a
        ' row, AddMenuItem selects all, and DeleteMenuItem clears the selection.
        BarButtonItem_Save_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ToolStripMenuItem_Delete_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        BarButtonItem_Delete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem_Add_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub ToolStripMenuItem_SelectAll_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        DataView.SelectAll()
    End Sub
    Private Sub ToolStripMenuItem_ClearSelection_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DataView.ClearSelection()
    End Sub

#End Region
#Region "10. Add"
    Private Sub BarButtonItem_AddNewRow_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        ' Starting both columns as empty strings means a new row fails the chietkhauloai rule in
        ' ValidateRow until one of them is filled.
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("chietkhauloai1"), String.Empty) '1
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("chietkhauloai2"), String.Empty) '2
    End Sub

#End Region
#Region "11. Column Format"
    Private Sub SERP_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts: F5 adds a row, F6 saves, F7 deletes the selected rows.
        If e.KeyCode = Keys.F5 Then Call BarButtonItem_AddNewRow_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Call BarButtonItem_Save_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Call BarButtonItem_Delete_ItemClick(Nothing, Nothing)

    End Sub
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' A column whose Tag is an Integer limits text entry to the absolute value of that
            ' Tag. For example, Tag -50 gives MaxLength 50. Columns with other Tags are left
            ' unlimited.
            If TypeOf (DataView.FocusedColumn.Tag) Is Integer Then
                If TypeOf (DataView.ActiveEditor) Is DevExpress.XtraEditors.TextEdit Then
                    DirectCast(DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = CInt(Math.Abs(DataView.FocusedColumn.Tag))

                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi ShownEditor: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub BarButtonItem_About_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AboutItem.ItemClick
        ' About form opens with this form as its owner; the menu item below does the same.
        AppHost.AppHost.GetAboutForm().Show(Me)
    End Sub

    Private Sub ToolStripMenuItem_About_Click(sender As Object, e As EventArgs) Handles AboutMenuItem.Click
        AppHost.AppHost.GetAboutForm().Show(Me)
    End Sub

#End Region
End Class
