Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm10
    Dim LookU As LookUpEdit
    Private StrTable As String = "congvanden"
    Private DataSettingShow As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Dim ListOfField As List(Of String) = New List(Of String)
    Dim FieldPK As String
    Dim CheckMultiple As String
    Dim Query As String
    Dim QueryView As String
    Dim WhereView As String
    Dim OrderByView As String
    Dim arrSqlView As List(Of String) = New List(Of String)
    Dim ListData As List(Of String) = New List(Of String)
    Dim arrListColumn As List(Of String) = New List(Of String)
    Dim repositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Dim repositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Public SelectedId As Integer

    Sub New(Optional ByVal pField As String = "Id",
            Optional ByVal pText As String = "",
            Optional ByVal SetFilter As String = "-1",
            Optional ByVal KhoaFind As Boolean = True,
            Optional ByVal KhoaFilter As Boolean = True,
            Optional ByVal KhoaPrint As Boolean = True,
            Optional ByVal pLookU As LookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        FieldPK = pField
        ' An empty pText keeps the designer caption.
        If pText.Length > 0 Then Me.Text = pText
        LookU = pLookU
        CheckMultiple = SetFilter
        If KhoaFind Then
            BarCheckItem30.Visibility = BarItemVisibility.Always
        Else
            BarCheckItem30.Visibility = BarItemVisibility.Never
        End If
        If KhoaFilter Then
            BarCheckItem1.Visibility = BarItemVisibility.Always
        Else
            BarCheckItem1.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub frmTuyChon_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the slot that Load set to this form, so it no longer points at a closed instance.
        ServiceRegistry.SetRecordEditorForm10(Nothing)
        FormLauncher.SaveFormBounds(Me)
        ' The lookup passed to the constructor is refreshed so it reflects the edits made here.
        If LookU IsNot Nothing Then GridHelper.RefreshLookUpValue(LookU)
    End Sub

    Private Sub frmTuyChon_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Save is offered only when the helper reports edits or deletions. No is the default
            ' button.
            If GridHelper.HasPendingChangesOrDeletions(GridView, arrListColumn) Then
                Dim Result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Dữ liệu đã thay đổi. Bạn có muốn lưu lại không?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Result = Windows.Forms.DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' Closing saves without a reload. If UpdateCurrentRow fails validation,
                    ' nothing is saved and the form stays open.
                    If GridView.UpdateCurrentRow() Then Save_Click(False) Else e.Cancel = True
                ElseIf Result = Windows.Forms.DialogResult.Cancel Then
                    ' Cancel is the only answer that keeps the form open. Any exception is
                    ' swallowed, so closing goes ahead.
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub LoadLookUpCanCuoc()
        Try
            ' The Tag holds the source table name that the binder reads.
            repositoryItemLookUpEdit3.Tag = "tblCanCuoc"
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEdit3, CStr(repositoryItemLookUpEdit3.Tag), "CanCuoc", "Can cuoc", String.Empty, False, 14)
            GridControl.RepositoryItems.Add(repositoryItemLookUpEdit3)
            GridView.Columns("Id_CanCuoc").ColumnEdit = repositoryItemLookUpEdit3
            LoadLookUpThietBi()
        Catch
        End Try
    End Sub

    Public Sub LoadLookUpThietBi()
        Try
            repositoryItemLookUpEdit2.Tag = "tblThietBi"
            GridHelper.BindRepositoryLookUpFromFile(repositoryItemLookUpEdit2, CStr(repositoryItemLookUpEdit2.Tag), "Id_TB", "Thiết bị", String.Empty, False, 14)
            GridControl.RepositoryItems.Add(repositoryItemLookUpEdit2)
            GridView.Columns("Id_TB").ColumnEdit = repositoryItemLookUpEdit2
        Catch
        End Try
    End Sub

    Private Sub FormatColumns(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Status").Visible = False

            ' Id_TB is hidden under the same condition in which BuildQuery takes its value from
            ' the LengthClassForm slot.
            If ServiceRegistry.GetLengthClassForm() Is Nothing Then
                GridView.Columns("Id_TB").Width = 100
            Else
                GridView.Columns("Id_TB").Visible = False
            End If

            GridView.Columns("Id_CanCuoc").Width = 100
            GridView.Columns("Id_NhanVien").Width = 130
            GridView.Columns("Ngay").Width = 80
        Catch
        End Try
    End Sub

    Public Sub BuildQuery()
        Try
            If ServiceRegistry.GetLengthClassForm() IsNot Nothing Then
                ' When the LengthClassForm slot holds an object, the Id_TB of its focused row picks the records
                ' shown. A DBNull there sets SelectedId to 0, which drops the WHERE clause and
                ' lists every row of the table. When the LengthClassForm slot is empty, SelectedId keeps whatever
                ' value it already had.
                If ServiceRegistry.GetLengthClassForm().MainView.GetRowCellValue(ServiceRegistry.GetLengthClassForm().MainView.FocusedRowHandle, ServiceRegistry.GetLengthClassForm().MainView.Columns.ColumnByFieldName("Id_TB")) IsNot DBNull.Value Then
                    SelectedId = CInt(ServiceRegistry.GetLengthClassForm().MainView.GetRowCellValue(ServiceRegistry.GetLengthClassForm().MainView.FocusedRowHandle, ServiceRegistry.GetLengthClassForm().MainView.Columns("Id_TB")))
                Else
                    SelectedId = 0
                End If
            End If
            Query = "SELECT * FROM " & StrTable
            ' Only a positive id filters. For example, SelectedId = 12 gives " WHERE (Id_TB =
            ' 12)", ordered by Ngay.
            If SelectedId > 0 Then
                WhereView = " WHERE (Id_TB = " & SelectedId & ")"
            Else
                WhereView = String.Empty
            End If
            OrderByView = " ORDER BY Ngay"
            QueryView = DataAccess.JoinNonEmpty(Query, WhereView, OrderByView)
            LoadData()
        Catch
        End Try
    End Sub

    Private Sub frmHsNhanVien_CT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ServiceRegistry.SetRecordEditorForm10(Me)
            FormLauncher.RestoreFormBounds(Me, 650, 450)
            If ServiceRegistry.GetLengthClassForm() IsNot Nothing Then
                ' Docks this form to the right edge of LengthClassForm's window. For example, Location
                ' (100, 50) with width 400 gives Left 500 and Top 50.
                Me.Top = ServiceRegistry.GetLengthClassForm().Location.Y
                Me.Left = ServiceRegistry.GetLengthClassForm().Location.X + ServiceRegistry.GetLengthClassForm().Size.Width
            End If
            DataSettingShow = DataAccess2.GetTableSchema(StrTable)
            If DataSettingShow.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Lỗi không tìm thấy thiết lập"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            GridHelper.SetColumnLayoutValue("Id_TB", "Thiết bị", DataSettingShow)
            GridHelper.SetColumnLayoutValue("Id_CanCuoc", "Can cuoc", DataSettingShow)
            GridHelper.SetColumnLayoutValue("Id_NhanVien", "Nhận vật tư", DataSettingShow)
            GridHelper.SetColumnLayoutValue("Ngay", "Ngày nhận", DataSettingShow)

            ' The grid columns named later exist only after LoadData has bound the table, so
            ' BuildQuery must run before the layout, lookup and formatting steps.
            BuildQuery()
            GridHelper.ApplyColumnLayout(GridView, DataSettingShow, ListOfField)
            ' Both lists are sized from ListOfField.Count after ApplyColumnLayout has received the
            ' list, with one blank string per field.
            arrSqlView = DataAccess.CreateBlankStrings(ListOfField.Count)
            ListData = DataAccess.CreateBlankStrings(ListOfField.Count)
            GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers directly applies the initial checked state of the find and
            ' filter toggles. Neither handler reads sender or e.
            BarCheckItem30_CheckedChanged(Nothing, Nothing)
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            ' This also binds the Id_TB lookup. If the Id_CanCuoc binding throws first, that
            ' second binding is skipped.
            LoadLookUpCanCuoc()
            FormatColumns(GridView)
            GridControl.ForceInitialize()
            ' "-1" is the default and means no row is focused. Any other value focuses the row
            ' whose FieldPK column matches it.
            If CheckMultiple <> "-1" Then GridHelper.FocusRowByValue(GridView, CheckMultiple, FieldPK)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form and bars are translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' arrListColumn is shared with the delete, save and pending-change helpers. Clearing
            ' it on every load starts tracking fresh for the new table.
            arrListColumn.Clear()
            GridControl.DataSource = DataAccess2.FillDataTable(QueryView, "tblNhanvien")
        Catch

        Finally
            ' Closed in Finally so the wait form never stays up after a failed query.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        LoadData()
    End Sub

    Private Sub BarButtonItem4_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            ' Only Yes deletes. No, which is the default, and Cancel both leave the rows
            ' untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn dữ xóa dòng dang chọn?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, arrListColumn, FieldPK)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Both print buttons open the same preview.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick_2(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick, BarButtonItem2.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub BarCheckItem30_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem30.CheckedChanged
        If BarCheckItem30.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = BarCheckItem1.Checked
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GridView.CloseEditor()
        ' CloseEditor commits the open cell. UpdateCurrentRow returns False for an invalid row,
        ' which skips the save.
        If GridView.UpdateCurrentRow() Then Save_Click(True)
    End Sub

#Region "Save"

    Sub Save_Click(ByVal IsReload As Boolean)
        Try
            ' Disabled during the save to block repeat clicks, and re-enabled in Finally even when
            ' the save throws.
            BarButtonItem1.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, StrTable, Query, FieldPK, DataSettingShow, ListOfField, arrSqlView, arrListColumn, Nothing, Nothing, False) Then
                ' Reloads only when the helper reports success and the caller asked for it. The
                ' closing path passes False.
                If IsReload Then LoadData()
            End If
        Catch

        Finally
            BarButtonItem1.Enabled = True
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error box. Focus stays on the invalid row until it is fixed or
        ' cancelled.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(View, "Id_TB", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Id_CanCuoc", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Id_BV", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Ngay", e, True)
        Catch

        End Try
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn dữ xóa dòng dang chọn?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, arrListColumn, FieldPK)
            End If
        End If
    End Sub
#End Region

#Region "context của grid"

    Private Sub ItmLuu_Click(sender As Object, e As EventArgs) Handles ItmLuu.Click
        BarButtonItem1_ItemClick_1(Nothing, Nothing)
    End Sub

    Private Sub itmXoa_Click(sender As Object, e As EventArgs) Handles itmXoa.Click
        BarButtonItem4_ItemClick_1(Nothing, Nothing)
    End Sub

    Private Sub itmThem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmThem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub itmChon_Click(sender As Object, e As EventArgs) Handles itmChon.Click
        GridView.SelectAll()
    End Sub

    Private Sub itmBoChon_Click(sender As Object, e As EventArgs) Handles itmBoChon.Click
        GridView.ClearSelection()
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            ' The new row takes the current Id_TB, so it still matches the WHERE filter after a
            ' reload.
            If SelectedId > 0 Then
                GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Id_TB"), SelectedId)
            End If
            If ServiceRegistry.GetLengthClassForm() IsNot Nothing Then
                If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Id_CanCuoc")) = 1 Then
                    GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Id_NhanVienNhan"), ServiceRegistry.GetLengthClassForm().MainView.GetRowCellValue(ServiceRegistry.GetLengthClassForm().MainView.FocusedRowHandle, ServiceRegistry.GetLengthClassForm().MainView.Columns("Id_NV")))
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' A column whose Tag is an Integer limits the text editor's length. A Tag of -50 or 50
            ' both give a MaxLength of 50.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim editor As TextEdit = GridView.ActiveEditor
                editor.Properties.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kiểm tra lại thiết lập độ rộng cột" & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

    Private Sub frmTuyChon_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' These keys mirror the F5, F6 and F7 shown in the Add, Save and Delete tooltips.
        If e.KeyCode = Keys.F5 Then
            BarButtonItem14_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            BarButtonItem1_ItemClick_1(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            BarButtonItem4_ItemClick_1(Nothing, Nothing)
        End If
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridView
            view.CloseEditor()
            view.UpdateCurrentRow()
            Dim sda As SqlDataReader
            Dim oda As OleDbDataReader
            Dim RowIndex As Integer = 0
            Dim AddQuery As String
            ' DataAccess.IsDirty chooses the source. When True, rows come from the constant table
            ' over SqlClient; otherwise they come from BV over OleDb. Both map CanCuoc to
            ' Id_CanCuoc, Id_NV to Id_NhanVien and NgayNhan to Ngay.
            If DataAccess.IsDirty Then
                AddQuery = "SELECT * FROM constant where Group = 1"
                sda = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, AddQuery, True)

                If sda.HasRows Then
                    view.BeginUpdate()
                    While sda.Read()
                        view.AddNewRow()
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Id_TB"), sda("Id_TB"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Id_CanCuoc"), sda("CanCuoc"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Id_NhanVien"), sda("Id_NV"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Ngay"), sda("NgayNhan"))
                        ' Each added row is committed before the next AddNewRow. The rows only
                        ' reach the database through Save.
                        view.UpdateCurrentRow()
                        RowIndex += 1
                    End While
                    view.EndUpdate()
                End If
                sda.Close()
                sda = Nothing
            Else
                AddQuery = "SELECT * FROM BV "
                oda = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, AddQuery, True)

                If oda.HasRows Then
                    view.BeginUpdate()
                    While oda.Read()
                        view.AddNewRow()
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Id_TB"), oda("Id_TB"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Id_CanCuoc"), oda("CanCuoc"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Id_NhanVien"), oda("Id_NV"))
                        view.SetRowCellValue(view.FocusedRowHandle, view.Columns("Ngay"), oda("NgayNhan"))
                        view.UpdateCurrentRow()
                        RowIndex += 1
                    End While
                    view.EndUpdate()
                End If
                oda.Close()
                oda = Nothing
            End If

            ' RowIndex counts the rows added. Under an en-US culture, 1234 is shown as "1,234".
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Đã thêm dữ liệu xong : {0:#,##0} dòng"), RowIndex), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
