' A DevExpress grid window that shows a DataTable, lets the user tick rows in a "Select" column
' and runs ProcessSelected over the ticked rows through a ComApplication, marking each processed
' row in its status column. The checkbox handlers and the select-all and clear-all buttons all
' feed the two BarStatus overloads, which keep a live count of ticked rows in the status bar. The
' shared checkall flag stops per-cell recounts while a bulk tick runs. The editor and row
' validation hold SO_LUONG at or below SO_LUONG_YC minus SO_LUONG_DAT_HANG.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridViewerForm

    ''' <summary>
    ''' Table id that the reload button passes to DataAccess2.BindGridFromCode.
    ''' </summary>
    Private tabid As String
    ''' <summary>
    ''' Last ticked-row count that BarStatus(index, state) wrote to BarStaticItem5.
    ''' </summary>
    Dim soselect As Integer
    ''' <summary>
    ''' While True, BarStatus(index, state) exits at once, so a bulk tick does not recount after
    ''' every cell it sets.
    ''' </summary>
    Dim checkall As Boolean = False
    ''' <summary>
    ''' Key shown in BarStaticItem3, and used as the quoted filter value in the ProcessSelected
    ''' query.
    ''' </summary>
    Dim keyid As String
    'khoi tao form
    Public Sub New(ByVal tb As DataTable, ByVal tltab As String, Optional ByVal w As Integer = 1024, Optional ByVal h As Integer = 728, Optional ByVal id As String = "", Optional ByVal p As Boolean = True, Optional ByVal r As Boolean = True, Optional ByVal f As Boolean = True, Optional ByVal kid As String = "")

        InitializeComponent()
        ' Binding to DefaultView rather than the table lets the grid's sorting and filtering work
        ' through the table's view.
        Me.gridControl.DataSource = tb.DefaultView

        Me.Text = tltab
        tabid = id
        keyid = kid

        BarStaticItem3.Caption = kid
        ' Whether the search, group and filter-row menus are visible comes from p, r and f through
        ' GridHelper.BoolToIndex.
        MenuSearch.Visibility = GridHelper.BoolToIndex(p)
        MenuGroup.Visibility = GridHelper.BoolToIndex(r)
        MenuFilterRow.Visibility = GridHelper.BoolToIndex(f)
        ' Row selection stays single; rows are picked for processing through the "Select" checkbox
        ' column instead.
        Me.GridView1.OptionsSelection.MultiSelect = False
        Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect

    End Sub


    Private Sub GridViewerForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub
    Private Sub GridViewerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            AppHost.Cursor = Cursors.WaitCursor

            Me.GridView1.OptionsFind.HighlightFindResults = True
            MenuSearch.Checked = True
            ' The handlers read only each menu's Checked state, so passing Nothing as the
            ' arguments is enough. They are called directly so the grid matches the menus even if
            ' setting Checked raised no event.
            MenuSearch_CheckedChanged(Nothing, Nothing)
            MenuGroup_CheckedChanged(Nothing, Nothing)

            MenuFilterRow.Checked = True
            MenuFilterRow_CheckedChanged(Nothing, Nothing)
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect


            ' These widths expect the Select, TEN_DON_VI and Trạng thái columns to exist. If any
            ' step fails, Catch shows the message while Finally still translates, centres,
            ' restores the cursor and counts the ticked rows.
            GridView1.Columns("Select").Width = 60
            GridView1.Columns("TEN_DON_VI").Width = 390
            GridView1.Columns("Trạng thái").Width = 400

            Me.gridControl.ForceInitialize()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
            Me.CenterToScreen()
            AppHost.Cursor = Cursors.Arrow
            BarStatus(-1, False)
        End Try

    End Sub
    Private Sub MenuSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MenuSearch.CheckedChanged
        If MenuSearch.Checked Then
            Me.GridView1.OptionsFind.AllowFindPanel = True
            Me.GridView1.OptionsFind.AlwaysVisible = True
            Me.GridView1.ShowFindPanel()
        Else
            Me.GridView1.OptionsFind.AllowFindPanel = False
            Me.GridView1.OptionsFind.AlwaysVisible = False
            Me.GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub MenuGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MenuGroup.CheckedChanged
        Me.GridView1.OptionsView.ShowGroupPanel = MenuGroup.Checked
    End Sub

    Private Sub MenuFilterRow_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MenuFilterRow.CheckedChanged
        Me.GridView1.OptionsView.ShowAutoFilterRow = MenuFilterRow.Checked
    End Sub

    Private Sub GridView1_RowIndicatorCustomDrawEvent(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator

        Dim view As GridView = DirectCast(sender, GridView)
        ' Negative handles, such as group rows, keep their default indicator. Data row handle 0 is
        ' shown as "1".
        If e.Info.IsRowIndicator = True And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Errors during the reload are swallowed; Finally always closes the wait form.
            DataAccess2.BindGridFromCode(gridControl, tabid)
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.DoubleClick
    End Sub

    Private Sub ProcessSelected(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Commits any checkbox still being edited so the loop below reads its value.
            GridView1.CloseEditor()
            Dim item As ComApplication = New ComApplication
            Try
                item.Title = "select * json from view_auto_upload_doi_tac_sales where DOI_TAC_BAN_ID = '" & keyid.Replace("'", "''") & "'"
                item.Position = 5
                item.Open(String.Empty, String.Empty, String.Empty, -1)
                ' An empty result only shows a message; the loop still runs afterwards.
                If item.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Không tìm thấy đối tác được liên kết với:  ") & keyid, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                item.Refresh()
                ' Handles 0 to DataRowCount - 1 are the data rows that pass the current filter, so
                ' rows the filter hides are not processed.
                For i As Integer = 0 To GridView1.DataRowCount - 1
                    If GridView1.GetRowCellValue(i, "Select") Then
                        item.Open(CStr(GridView1.GetRowCellValue(i, "TEN_DON_VI")), System.Reflection.Missing.Value, 128)
                        ' DoEvents lets the grid repaint each status cell as its row completes.
                        Application.DoEvents()
                        GridView1.SetRowCellValue(i, "Trạng thái", "Hoàn thành")
                    End If
                Next
                item.Refresh()
                GridHelper.ShowErrorAlert("Hoàn thành", 5000)
            Catch ex As Exception
                ' Save runs only when a step fails; Finally closes the item on every path.
                item.Save()
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                item.Close()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

        End Try
    End Sub

    Private Sub MenuClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub GridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles gridControl.KeyPress
        Try
            ' Enter is ignored and Escape closes the form.
            If e.KeyChar = ControlChars.Cr Then

            ElseIf e.KeyChar = Chr(27) Then
                Me.Close()
            End If
        Catch
        End Try
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        ' This menu item and BarButtonItem2 both run the same ProcessSelected routine.
        ProcessSelected(Nothing, Nothing)
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        ' This menu item only closes the form.
        Me.Close()
    End Sub


    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ProcessSelected(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            ' Commits a pending edit; the form closes even if that commit throws.
            GridView1.CloseEditor()
        Catch
        Finally
            Me.Close()
        End Try
    End Sub

    Private Sub gridControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridControl.DoubleClick
    End Sub
#Region " BarStatus "
    ''' <summary>
    ''' Counts ticked rows into BarStaticItem5. With index = -1 it reads every stored value.
    ''' Otherwise the row at index counts by state, because CellValueChanging fires before the new
    ''' value is stored. Example: rows 0 and 2 are ticked and row 1 is being ticked, so index = 1
    ''' and state = True; rows 0, 1 and 2 each add one, giving 3.
    ''' </summary>
    Private Sub BarStatus(ByVal index As Integer, ByVal state As Boolean)
        Try
            If checkall Then Exit Sub
            Try
                Dim cl As GridColumn = GridView1.Columns.ColumnByFieldName("Select")
                soselect = 0
                For i As Integer = 0 To GridView1.DataRowCount - 1

                    If index = -1 Then
                        If GridView1.GetRowCellValue(i, cl) = True Then
                            soselect += 1
                        End If
                    ElseIf i = index Then
                        If state Then soselect += 1
                    Else
                        If GridView1.GetRowCellValue(i, cl) = True Then
                            soselect += 1
                        End If
                    End If

                Next
            Catch
            Finally
                ' Written in Finally, so a count that stops partway through is still shown.
                BarStaticItem5.Caption = soselect.ToString()
            End Try
        Catch

        End Try
    End Sub
    Private Sub BarStaticItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        BarStatus(True)
    End Sub
    ''' <summary>
    ''' Sets every data row's Select cell to state. BeginUpdate and EndUpdate hold repaints, and
    ''' checkall suppresses the per-cell recount. After the loop, a single full recount runs with
    ''' -1.
    ''' </summary>
    Private Sub BarStatus(ByVal state As Boolean)
        Try
            checkall = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim cl As GridColumn = GridView1.Columns.ColumnByFieldName("Select")
            gridControl.BeginUpdate()
            For i As Integer = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(i, cl, state)
            Next
        Catch
        Finally
            gridControl.EndUpdate()
            checkall = False
            BarStatus(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub BarStaticItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        BarStatus(False)
    End Sub
#End Region
    ''' <summary>
    ''' Passes the pending checkbox value before it is stored, so the count updates as soon as the
    ''' box is clicked.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        If e.Column.FieldName = "Select" Then
            BarStatus(e.RowHandle, e.Value)
        End If
    End Sub


    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        If e.Column.FieldName = "Select" Then
            ' Recounts from the stored values once the change is committed.
            BarStatus(-1, False)
        End If
    End Sub
    ''' <summary>
    ''' Adds decPrice to the focused row's SO_LUONG only if the result stays within SO_LUONG_YC
    ''' minus SO_LUONG_DAT_HANG. Example: YC 10 and DAT_HANG 4 give a limit of 6; SO_LUONG 5 plus 2
    ''' is 7, so the alert shows and nothing is written; plus 1 writes 6.
    ''' </summary>
    Private Sub AddQuantity(ByVal decPrice As Decimal)
        Try
            Dim BaseAmount As Decimal
            Dim chietkhau As Decimal = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "SO_LUONG_YC") - GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "SO_LUONG_DAT_HANG")
            BaseAmount = AppHelper.ParseRoundedDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("SO_LUONG")), 8) + decPrice
            If BaseAmount > chietkhau Then
                GridHelper.ShowAlertIfEnabled("Số lượng vượt quá số lượng nợ:" + chietkhau.ToString, 4000)
                Exit Sub
            Else
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("SO_LUONG"), (AppHelper.ParseRoundedDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("SO_LUONG")), 8) + decPrice))
            End If
            ' Leaves only the focused row selected and moves keyboard focus back to the grid.
            GridView1.ClearSelection()
            GridView1.SelectRow(GridView1.FocusedRowHandle)
            gridControl.Select()
        Catch
        End Try
    End Sub
    'Hàm lấy khóa chính
    Private Function GetSalesOrderId() As Integer
        ' DBNull or any failure returns 0, so callers get 0 when there is no order id.
        Try
            If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("DON_HANG_SALES_NO_ID")) Is DBNull.Value Then
                Return 0
            Else
                Return CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("DON_HANG_SALES_NO_ID")))

            End If
        Catch
            Return 0
        End Try
    End Function
    Private Function GetSalesOrderDetailId() As String
        Try
            ' DBNull or any failure returns 0, converted to the String return type.
            If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("DON_HANG_SALES_NO_DETAIL_ID")) Is DBNull.Value Then
                Return 0
            Else
                Return CStr(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("DON_HANG_SALES_NO_DETAIL_ID")))

            End If
        Catch
            Return 0
        End Try
    End Function


    Private Sub GridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            ' Checks the value being typed before it is stored. When e.Valid is False, the editor
            ' stays open with ErrorText. An exception, for example from DBNull operands, leaves
            ' the edit accepted.
            If view.FocusedColumn.FieldName = "SO_LUONG" Then
                Dim chietkhau As Decimal = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "SO_LUONG_YC") - GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "SO_LUONG_DAT_HANG")
                If e.Value > chietkhau Then
                    e.Valid = False
                    e.ErrorText = "Số lượng vượt quá số lượng nợ:" & chietkhau.ToString
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            ' Re-checks the whole row when it is left. It sets a column error on SO_LUONG above
            ' the limit, or clears it otherwise, so a fixed row loses its old error mark.
            Dim chietkhau As Decimal = GridView1.GetRowCellValue(e.RowHandle, "SO_LUONG_YC") - GridView1.GetRowCellValue(e.RowHandle, "SO_LUONG_DAT_HANG")
            If GridView1.GetRowCellValue(e.RowHandle, "SO_LUONG") > chietkhau Then
                e.Valid = False
                GridView1.SetColumnError(GridView1.Columns("SO_LUONG"), "Số lượng vượt quá số lượng nợ:" & chietkhau.ToString)
            Else
                e.Valid = True
                GridView1.SetColumnError(GridView1.Columns("SO_LUONG"), String.Empty)
            End If
        Catch
        End Try
    End Sub
End Class
