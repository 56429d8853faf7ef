' Shows a grid of tickets queried for one store and copies chosen rows into the RecordsView of the
' parent record form found in the ServiceRegistry, removing each copied row from this grid. Load
' reads the parent from its registry slot, docks this form against the parent's right edge, takes
' the parent's StoreId as SourceId and only then calls LoadData, because the query embeds
' SourceId. TransferRow moves a single row. The count-based button and the group command both move
' several rows and work from the highest row handle down. Every path checks the parent for the
' same ticket value first and stops with a message if it is already there.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Lists return and exchange tickets for SourceId and moves them into DetailGridView of the parent
''' form registered in the RecordGridForm60 or RecordGridForm7 slot. While open, it registers itself in the RowEditorForm2 slot.
''' </summary>
Public Class RowEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Store id copied from the parent form during Load and written twice into the query text.
    ''' Refresh reuses this value and does not read the parent again.
    ''' </summary>
    Public SourceId As Integer
    ''' <summary>
    ''' Query text built by LoadData and kept in a field after the grid is bound.
    ''' </summary>
    Private created As String
    ''' <summary>
    ''' Set to True by the constructor. It decides whether the multi-row button is shown and whether
    ''' LoadData renames one column and groups the grid by another.
    ''' </summary>
    Public IsNew As Boolean
    ''' <summary>
    ''' Default value offered by the count prompts. It is parsed from a caption on the parent form
    ''' each time, so a caption that is not a number throws before the prompt appears.
    ''' </summary>
    Public DefaultCopies As Integer

    Public Sub New()
        MyBase.New
        IsNew = True
        InitializeComponent()
    End Sub
#Region "Sự kiện form"
    ''' <summary>
    ''' Clears the slot that Load filled, so that code reading the registry does not get a closed
    ''' form.
    ''' </summary>
    Private Sub RowEditorForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ServiceRegistry.SetRowEditorForm2(Nothing)
    End Sub
    ''' <summary>
    ''' Both branches set the same titles. They differ only in the visibility of the multi-row
    ''' button and in the search box prompt.
    ''' </summary>
    Private Sub RowEditorForm2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            If (IsNew = True) Then
                Me.Text = TranslationModule.Translate("Danh sách phiếu đổi trả")
                GroupControl1.Text = TranslationModule.Translate("Danh sách phiếu đổi trả")
                BarButtonItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                SearchRepositoryEdit.NullValuePrompt = TranslationModule.Translate(CallerVerifier.GetString2(-1144309387))
            Else
                Me.Text = TranslationModule.Translate("Danh sách phiếu đổi trả")
                GroupControl1.Text = TranslationModule.Translate("Danh sách phiếu đổi trả")
                BarButtonItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' The form registers itself before positioning, so the slot is filled even if a later
            ' step throws into the Catch.
            ServiceRegistry.SetRowEditorForm2(Me)
            FormLauncher.RestoreFormBounds(Me, 450, 450)
            AddHandler SearchRepositoryEdit.KeyDown, AddressOf Control_KeyDown
            ' The RecordGridForm7 slot is checked after the RecordGridForm60 slot, so when both are set the RecordGridForm7 slot decides position and
            ' SourceId. TransferRow and the multi-row transfer follow the same order.
            If Not ServiceRegistry.GetRecordGridForm60() Is Nothing Then
                ' Puts this form just right of the parent. For example, a parent at X = 100 with
                ' width 800 gives Left = 900, with the same Top.
                Me.Top = ServiceRegistry.GetRecordGridForm60().Location.Y
                Me.Left = ServiceRegistry.GetRecordGridForm60().Location.X + ServiceRegistry.GetRecordGridForm60().Size.Width
                SourceId = ServiceRegistry.GetRecordGridForm60().StoreId
            End If
            If Not ServiceRegistry.GetRecordGridForm7() Is Nothing Then
                Me.Top = ServiceRegistry.GetRecordGridForm7().Location.Y
                Me.Left = ServiceRegistry.GetRecordGridForm7().Location.X + ServiceRegistry.GetRecordGridForm7().Size.Width
                SourceId = ServiceRegistry.GetRecordGridForm7().StoreId
            End If

            ' Has to run after the slot checks so that the query uses the parent's store rather
            ' than the default of 0.
            LoadData()
            ' Setting these check items raises their CheckedChanged handlers, which show the find
            ' panel and the auto filter row.
            FindCheckItem.Checked = True
            AutoFilterCheckItem.Checked = True
            GridView1.OptionsView.AllowHtmlDrawGroups = True
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The form is translated in Finally, so its captions are translated even when loading
            ' failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Enter in the search box looks up the typed value in one column of GridView1 and
    ''' moves the first matching row. A value with no match gives an error message instead.
    ''' </summary>
    Private Sub Control_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            Try
                Dim rowhandle As Integer = GridHelper.FindRowIndexByValue(GridView1, TryCast(sender, TextEdit).Text, CallerVerifier.GetString2(-1144309479))
                If rowhandle <> -1 Then
                    TransferRow(rowhandle, True)
                Else
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144309024)), TryCast(sender, TextEdit).Text), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' The box is cleared in both outcomes, so the next entry starts empty. A failed
                ' lookup still clears it, because this line runs after the message.
                Dim ctr As BaseEdit = CType(sender, BaseEdit)
                ctr.EditValue = Nothing
            Catch ex As System.Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
#End Region
    Sub LoadData()
        Try
            ' The translated label is built into the query. TransferRow compares against the same
            ' translated text, so the two must stay in step.
            created = CallerVerifier.GetString2(-1144309127) & TranslationModule.Translate("Hàng nguyên hộp") & CallerVerifier.GetString2(-1144308787) & SourceId & CallerVerifier.GetString2(-1144308587) & TranslationModule.Translate(CallerVerifier.GetString2(-1144023861)) & CallerVerifier.GetString2(-1144308286) & SourceId & CallerVerifier.GetString2(-1144308113)
            ' Replaces the whole data source, so a refresh drops any local deletions and shows the
            ' query result again.
            GridControl.DataSource = DataAccess2.FillDataTable(created, "tb")

            ' This hidden column supplies the value copied into one of two target columns in
            ' TransferRow.
            GridView1.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' Each column is looked up by name. If a column is missing from the result, the lookup
            ' throws, the Catch shows the message and the remaining layout steps are skipped.
            GridView1.Columns(CallerVerifier.GetString2(-1144309387)).Width = 60
            GridView1.Columns(CallerVerifier.GetString2(-1144309479)).Width = 70
            GridView1.Columns(CallerVerifier.GetString2(-1144074188)).Width = 50
            GridView1.Columns(CallerVerifier.GetString2(-1144211503)).Width = 150
            ' With ColumnAutoWidth on, the grid scales the widths set above to fit the view, so
            ' they act as proportions (60:70:50:150) rather than fixed pixels.
            GridView1.OptionsView.ColumnAutoWidth = True

            ' In this mode the grid is grouped at level 0. That grouping is what the group-row
            ' drawing handler and TransferGroup_Click rely on.
            If (IsNew = True) Then
                GridView1.Columns(CallerVerifier.GetString2(-1144309479)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144309387))
                GridView1.Columns(CallerVerifier.GetString2(-1144309387)).GroupIndex = 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking goes through the same path as the move button and transfers the focused row.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.DoubleClick
        MoveRowItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub TransferRow(ByVal rowhandle As Integer, ByVal isdelete As Boolean)
        Try
            ' A group row has no ticket cells to copy, so it is refused with a warning and nothing
            ' changes.
            If GridView1.IsGroupRow(rowhandle) = True Then
                XtraMessageBox.Show(TranslationModule.Translate("Không thể điều chuyển nhóm !!!"), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim nt As GridView = Nothing
            Dim kho As Integer
            Dim userid As Integer
            ' Picks the target grid, store and user from the registered parent. When both slots
            ' are set, the second check wins, as in Load.
            If Not ServiceRegistry.GetRecordGridForm60() Is Nothing Then
                nt = ServiceRegistry.GetRecordGridForm60().RecordsView
                kho = ServiceRegistry.GetRecordGridForm60().StoreId
                userid = ServiceRegistry.GetRecordGridForm60().UserId
            End If
            If Not ServiceRegistry.GetRecordGridForm7() Is Nothing Then
                nt = ServiceRegistry.GetRecordGridForm7().RecordsView
                kho = ServiceRegistry.GetRecordGridForm7().StoreId
                userid = ServiceRegistry.GetRecordGridForm7().UserId
            End If
            ' Duplicate check: the ticket value from this row is searched in the parent's column.
            ' A hit stops the transfer before anything is added.
            If GridHelper.FindRowIndexByValue(nt, CType(GridView1.GetRowCellValue(rowhandle, GridView1.Columns(CallerVerifier.GetString2(-1144309479))), String), CallerVerifier.GetString2(-1144309576)) <> -1 Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Phiếu: '{0}' đã tồn tại"), GridView1.GetRowCellValue(rowhandle, GridView1.Columns(CallerVerifier.GetString2(-1144309479)))), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Commits any edit still open in the parent's current row, so AddNewRow does not leave
            ' it half edited.
            nt.CloseEditor()
            nt.UpdateCurrentRow()
            ' AddNewRow moves focus to the new row, which is why the following writes use
            ' nt.FocusedRowHandle as their target.
            nt.AddNewRow()
            nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144312971)), userid)
            nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144212385)), kho)
            nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144309576)), GridView1.GetRowCellValue(rowhandle, GridView1.Columns(CallerVerifier.GetString2(-1144309479))))
            nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144307830)), GridView1.GetRowCellValue(rowhandle, GridView1.Columns(CallerVerifier.GetString2(-1144309387))))
            ' The row's type cell is compared with the same translated label that LoadData puts
            ' into the query. The hidden column's value goes into one of two target columns
            ' depending on the result.
            If (GridView1.GetRowCellValue(rowhandle, GridView1.Columns(CallerVerifier.GetString2(-1144074188))) = TranslationModule.Translate("Hàng nguyên hộp")) Then
                nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144307836)), GridView1.GetRowCellValue(rowhandle, GridView1.Columns(CallerVerifier.GetString2(-1144101327))))
            Else
                nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144307862)), GridView1.GetRowCellValue(rowhandle, GridView1.Columns(CallerVerifier.GetString2(-1144101327))))

            End If
            ' Commits the new row, then leaves it as the only selected row in the parent so that
            ' it stands out.
            nt.CloseEditor()
            nt.UpdateCurrentRow()
            nt.ClearSelection()
            nt.SelectRow(nt.FocusedRowHandle)
            ' The row is deleted only after the copy has been committed. An exception thrown
            ' earlier lands in the Catch and leaves the row here.
            If (isdelete = True) Then GridView1.DeleteRow(rowhandle)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144307847) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the focused row. If that row is a group row, TransferRow refuses it.
    ''' </summary>
    Private Sub MoveRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MoveRowItem.ItemClick
        TransferRow(GridView1.FocusedRowHandle, True)
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ' Runs the query again with the SourceId stored at Load.
        LoadData()
    End Sub
    ''' <summary>
    ''' Turning the item off also hides the panel, because AlwaysVisible would otherwise keep it on
    ''' screen.
    ''' </summary>
    Private Sub FindCheckItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindCheckItem.CheckedChanged
        If (FindCheckItem.Checked = True) Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterCheckItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub
    ''' <summary>
    ''' Opens the print preview of GridView1. No rows are moved here.
    ''' </summary>
    Private Sub MoveFocusedRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MoveFocusedRowItem.ItemClick
        GridView1.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Moves the first num row handles (0 to num-1) to the parent, where num comes from a prompt.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim nt As GridView = Nothing
        ' Records whether BeginUpdate has run, so that the outer Catch calls EndUpdate only for
        ' grids that were actually locked.
        Dim updating As Boolean = False
        Try
            Dim kho As Integer
            Dim userid As Integer
            If Not ServiceRegistry.GetRecordGridForm60() Is Nothing Then
                DefaultCopies = CInt(ServiceRegistry.GetRecordGridForm60().ExpectedCountItem.Caption)
            End If
            If Not ServiceRegistry.GetRecordGridForm7() Is Nothing Then
                DefaultCopies = CInt(ServiceRegistry.GetRecordGridForm7().TargetCountItem.Caption)
            End If

            ' InputBox returns text, which is converted to Integer on assignment. A cancelled or
            ' non-numeric entry throws and ends in the outer Catch.
            Dim num As Integer = InputBox(TranslationModule.Translate("Số phiếu: "), TranslationModule.Translate("Điều phiếu"), DefaultCopies, 300, 300)
            If (num <= 0) Then
                XtraMessageBox.Show(TranslationModule.Translate("Nhập sai số dòng muốn xuất"), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' num is checked against DataRowCount before any row is touched. For example, 5
            ' requested with 3 rows is refused with a message.
            If (num > GridView1.DataRowCount) Then
                XtraMessageBox.Show(TranslationModule.Translate("Số phiếu truyền lớn hơn số phiếu hiện tại. Vui lòng truyền chỉnh lại."), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not ServiceRegistry.GetRecordGridForm60() Is Nothing Then
                nt = ServiceRegistry.GetRecordGridForm60().RecordsView
                kho = ServiceRegistry.GetRecordGridForm60().StoreId
                userid = ServiceRegistry.GetRecordGridForm60().UserId
            End If
            If Not ServiceRegistry.GetRecordGridForm7() Is Nothing Then
                nt = ServiceRegistry.GetRecordGridForm7().RecordsView
                kho = ServiceRegistry.GetRecordGridForm7().StoreId
                userid = ServiceRegistry.GetRecordGridForm7().UserId
            End If

            ' The wait form is shown before both grids stop repainting. Every exit path below
            ' closes it again.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            nt.BeginUpdate()
            GridView1.BeginUpdate()
            updating = True
            ' Works from row handle num - 1 down to 0, so a deleted row does not shift the rows
            ' still to be moved.
            For i = num - 1 To 0 Step -1
                Try
                    ' A group row or a duplicate stops the whole batch. Rows already moved in
                    ' earlier iterations stay moved, and the grids are unlocked before returning.
                    If GridView1.IsGroupRow(i) = True Then
                        XtraMessageBox.Show(TranslationModule.Translate("Không thể điều chuyển nhóm !!!"), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        nt.EndUpdate()
                        GridView1.EndUpdate()
                        SplashScreenManager.CloseForm(False)
                        Exit Sub
                    End If
                    If GridHelper.FindRowIndexByValue(nt, CType(GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144309479))), String), CallerVerifier.GetString2(-1144309576)) <> -1 Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("Phiếu: '{0}' đã tồn tại"), GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144309479)))), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        nt.EndUpdate()
                        GridView1.EndUpdate()
                        SplashScreenManager.CloseForm(False)
                        Exit Sub
                    End If
                    nt.CloseEditor()
                    nt.UpdateCurrentRow()
                    nt.AddNewRow()
                    nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144312971)), userid)
                    nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144212385)), kho)
                    nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144309576)), GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144309479))))
                    nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144307830)), GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144309387))))
                    If (GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144074188))) = TranslationModule.Translate("Hàng nguyên hộp")) Then
                        nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144307836)), GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144101327))))
                    Else
                        nt.SetRowCellValue(nt.FocusedRowHandle, nt.Columns(CallerVerifier.GetString2(-1144307862)), GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144101327))))

                    End If
                    nt.CloseEditor()
                    nt.UpdateCurrentRow()
                    nt.ClearSelection()
                    nt.SelectRow(nt.FocusedRowHandle)

                    ' The row is deleted right after its copy is committed. This inner Catch
                    ' handles a failure for one row, and the loop then goes on to the next lower
                    ' handle.
                    GridView1.DeleteRow(i)

                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144307847) & ex.Message.ToString, 10000)
                End Try

            Next
            nt.EndUpdate()
            GridView1.EndUpdate()
            updating = False
            'KEt thuc qua trinh wait
            SplashScreenManager.CloseForm(False)
            ' The summary message is formatted with num, the count that was requested.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144323975)), num), 5000)

        Catch ex As Exception
            If updating Then
                nt.EndUpdate()
                GridView1.EndUpdate()
            End If
            ' The wait form is closed only if a splash manager exists, so the Catch still runs
            ' cleanly when the failure happened before ShowForm.
            If SplashScreenManager.Default IsNot Nothing Then SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Context menu entry that runs the same count-based transfer.
    ''' </summary>
    Private Sub AddCopiesMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCopiesMenuItem.Click
        BarButtonItem4_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Moves up to num tickets from the group under the focused group row. Any other focused row
    ''' only gets a warning.
    ''' </summary>
    Private Sub TransferGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem3.Click
        Try
            'Danh sach cac Dong da chon 
            Dim list As New List(Of Integer)
            If GridView1.IsGroupRow(GridView1.FocusedRowHandle) = True Then
                ' Fills list with the data row handles under the focused group. The selection is
                ' then cleared so that the rows about to be moved are not left highlighted.
                GridHelper.CollectLeafRowHandles(GridView1, GridView1.FocusedRowHandle, list, True)
                GridView1.ClearSelection()
                If Not ServiceRegistry.GetRecordGridForm60() Is Nothing Then
                    DefaultCopies = CInt(ServiceRegistry.GetRecordGridForm60().ExpectedCountItem.Caption)
                End If
                If Not ServiceRegistry.GetRecordGridForm7() Is Nothing Then
                    DefaultCopies = CInt(ServiceRegistry.GetRecordGridForm7().TargetCountItem.Caption)
                End If

                Dim num As Integer = InputBox(TranslationModule.Translate("Số phiếu: "), TranslationModule.Translate("Điều phiếu"), DefaultCopies, 300, 300)
                If (num <= 0) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Nhập sai số dòng muốn xuất"), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' This check keeps GetRange in range. Without it, asking for more rows than the
                ' group holds would throw instead of showing a message.
                If (num > list.Count) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Số phiếu truyền lớn hơn số phiếu hiện tại. Vui lòng truyền chỉnh lại."), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If


                Dim j As Integer = 0
                ' Takes the first num handles in list order and then orders them from highest to
                ' lowest. For example, list {4, 7, 5} with num = 2 gives {4, 7}, then {7, 4}, so
                ' handle 7 is deleted before 4 and handle 4 still points at the same row.
                Dim moving As List(Of Integer) = list.GetRange(0, num)
                moving.Sort()
                moving.Reverse()
                ' Passes True and works from the highest handle down, so each deletion leaves the
                ' handles still to be moved in place and a refused ticket stays here. j also
                ' advances for a ticket that TransferRow refused.
                For i = 1 To num

                    'Thuc hien tryn phieu 
                    TransferRow(moving(j), True)
                    j = j + 1
                Next

                'Thong bao 
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144323975)), num), 5000)

            Else
                XtraMessageBox.Show(TranslationModule.Translate("Bạn hãy chọn dòng có nhóm phiếu để điều tất cả phiếu trong nhóm !!!"), TranslationModule.Translate("Lỗi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Menu counterpart of the move button, acting on the focused row.
    ''' </summary>
    Private Sub MoveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveMenuItem.Click
        TransferRow(GridView1.FocusedRowHandle, True)
    End Sub
    ''' <summary>
    ''' Runs the group transfer. Its refusal message appears when the focused row is not a group
    ''' row.
    ''' </summary>
    Private Sub DeleteRowsItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteRowsItem.ItemClick
        TransferGroup_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rewrites each group header as text showing the field name, the group value and the number of
    ''' child rows in the group. Any exception is ignored, so a failed header keeps its default text
    ''' and drawing continues.
    ''' </summary>
    Private Sub GridView1_CustomDrawGroupRow(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawGroupRow
        Try
            Dim view As GridView = TryCast(sender, GridView)
            Dim info As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
            Dim fieldName As String = info.Column.FieldName
            info.GroupText = String.Format(TranslationModule.Translate("Phiếu: {0}({1}) có: {2} dòng (Nhấp đúp để xuất phiếu)"), fieldName, info.GroupValueText, view.GetChildRowCount(e.RowHandle))
        Catch ex As Exception
        End Try
    End Sub
End Class
