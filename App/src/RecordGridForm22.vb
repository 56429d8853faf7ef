' Hosts an editable DevExpress grid over the Customers table. On load it checks feature access,
' reads the table schema, applies captions and widths, loads rows through a stored query and
' attaches three lookup editors to code columns. Rows are validated one at a time and written back
' by subSave through GridHelper.SaveModifiedGridRows. Deletes and the unsaved-changes check share
' aryGridReadOnly, which subLoadData empties on each reload. Toolbar items, context-menu items and
' the F6/F7 keys all go to the same save and delete handlers. After a successful save, closing the
' form refreshes the caller's lookup editor or repository item given to the constructor.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm22

    ''' <summary>
    ''' strCompany names the table used for the schema and for the MAX query on close. lngRows holds
    ''' the row count taken right after the first load. blnFirstFocus becomes True only when a save
    ''' returns True. blnClose lets FormClosing skip its prompt when Load refuses access.
    ''' </summary>
    Dim oSearchLookupEdit As LookUpEdit,
        strCompany As String = "Customers",
        cls As ProcessingState.ColumnLists = Nothing,
        aryColumn As New List(Of String),
        strCaption As String,
        strObjID As String,
        strTableName As String,
        strCodeItem As String,
        strHave As String,
        strTable As String,
        strSQL As String,
        strFilter As String,
        strOrder As String,
        aryColumnCaption As New List(Of String),
        aryColumnType As New List(Of String),
        aryGridReadOnly As New List(Of String),
        aryGridWidth As New List(Of String),
        aryGridMoney As New List(Of String),
        rpRepositoryItem As RepositoryItemLookUpEdit,
        lngRows As Integer = 0,
        blnFirstFocus As Boolean = False,
        rpQtyLoai, rpQtyType, rpQtyTen As New RepositoryItemLookUpEdit,
        lstGroup2 As New List(Of String),
        blnClose As Boolean = False

    ''' <summary>
    ''' _strHave is a key value to focus after loading; the default "-1" focuses nothing. oEditor
    ''' and _rpRepositoryItem are only kept so FormClosed can refresh them. blnIDShow controls
    ''' whether the find-panel button is visible, and blnBarsShow does the same for the auto-filter
    ''' button.
    ''' </summary>
    Public Sub New(Optional ByVal _strObjKey As String = "Id",
                   Optional ByVal _strCaption As String = "",
                   Optional ByVal _strTableName As String = "",
                   Optional ByVal _strHave As String = "-1",
                   Optional ByVal blnIDShow As Boolean = True,
                   Optional ByVal blnBarsShow As Boolean = True,
                   Optional ByVal blnBarsRef As Boolean = True,
                   Optional ByVal oEditor As LookUpEdit = Nothing,
                   Optional ByVal _rpRepositoryItem As RepositoryItemLookUpEdit = Nothing)
        ' Must run first, because the visibility lines below set bar items that it creates.
        Me.InitializeComponent()
        strObjID = _strObjKey
        ' An empty caption keeps the title set in the designer.
        If _strCaption.Length > 0 Then Me.Text = _strCaption
        oSearchLookupEdit = oEditor
        rpRepositoryItem = _rpRepositoryItem
        strHave = _strHave
        strTableName = _strTableName
        If blnIDShow Then bbiFindPanel.Visibility = BarItemVisibility.Always Else bbiFindPanel.Visibility = BarItemVisibility.Never
        If blnBarsShow Then bbiAutoFilter.Visibility = BarItemVisibility.Always Else bbiAutoFilter.Visibility = BarItemVisibility.Never
    End Sub

#Region "Auto"
    Private Sub RecordGridForm22_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Nothing is refreshed unless a save succeeded while the form was open.
        If blnFirstFocus Then
            If oSearchLookupEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(oSearchLookupEdit)
                ' The largest key in strCompany is pushed into the caller's editor only when the
                ' editor's value fails validation and the grid has more rows than at first load.
                ' For example, with 10 rows loaded and 12 now, the row with the largest ID is
                ' selected.
                If Not GridHelper.ValidateLookUpEdit(oSearchLookupEdit, String.Empty, False, False) And gvPIC.DataRowCount > lngRows Then oSearchLookupEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & strObjID & ") FROM " & strCompany)
            End If
            If rpRepositoryItem IsNot Nothing Then GridHelper.InitLookUpRepository(rpRepositoryItem)
        End If
    End Sub

    Private Sub RecordGridForm22_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set by Load when access is refused, so the Close call there raises no save prompt.
            If blnClose Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(gvPIC, aryGridReadOnly) Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate("Dữ liệu đã thay đổi. Bạn có muốn lưu trước khi đóng?"), TranslationModule.Translate("Lưu dữ liệu"),
                                                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        ' CloseEditor commits the open cell and UpdateCurrentRow runs ValidateRow.
                        ' If the row is invalid the close is cancelled, so the user can correct
                        ' it.
                        gvPIC.CloseEditor()
                        If gvPIC.UpdateCurrentRow() Then
                            subSave(False)
                            ' If changes are still pending after the save, the form stays open
                            ' rather than dropping them. Answering No falls through and closes
                            ' without saving.
                            If GridHelper.HasPendingChangesOrDeletions(gvPIC, aryGridReadOnly) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup's query is stored in its Tag before binding. The item is then registered with
    ''' the grid control and assigned to its column. An exception in any step silently ends the
    ''' remaining bindings, because of the empty Catch.
    ''' </summary>
    Private Sub subChangeRepositoryItemLookup()
        Try
            rpQtyType.Tag = "SELECT ID, " & DataAccess.FormatLabelText("Name", String.Empty, False) & " FROM TypeList"
            GridHelper.BindRepositoryLookUpFromFile(rpQtyType, CStr(rpQtyType.Tag), "ID", "Kiểu nhân viên", String.Empty, False, 14)
            gcItem.RepositoryItems.Add(rpQtyType)
            gvPIC.Columns("TypeID").ColumnEdit = rpQtyType
            ' SourceID choices come from an inline three-row query with IDs 0, 1 and 2. Its
            ' descriptions are translated when the query text is built, so no table is read.
            rpQtyLoai.Tag = "SELECT 0 AS ID, N'" & TranslationModule.Translate("Khác") & "' AS Description UNION ALL SELECT 1, N'" & TranslationModule.Translate("Giới thiệu") & "' UNION ALL SELECT 2, N'" & TranslationModule.Translate("Quảng cáo") & "'"
            GridHelper.BindRepositoryLookUpFromFile(rpQtyLoai, CStr(rpQtyLoai.Tag), "ID", "Description", String.Empty, False, 14)
            gcItem.RepositoryItems.Add(rpQtyLoai)
            gvPIC.Columns("SourceID").ColumnEdit = rpQtyLoai
            rpQtyTen.Tag = "SELECT ID, Description FROM StatusList"
            GridHelper.BindRepositoryLookUpFromFile(rpQtyTen, CStr(rpQtyTen.Tag), "ID", "Description", String.Empty, False, 14)
            gcItem.RepositoryItems.Add(rpQtyTen)
            gvPIC.Columns("StatusID").ColumnEdit = rpQtyTen
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The widths are pixel values. Load sets ColumnAutoWidth to True before calling this, so the
    ''' grid scales them in proportion to fill the view.
    ''' </summary>
    Private Sub subColumnWidth(ByVal view As GridView)
        Try
            gvPIC.Columns("ID").Visible = False
            gvPIC.Columns("Code").Width = 100
            gvPIC.Columns("Name").Width = 240
            gvPIC.Columns("TypeID").Width = 100
            gvPIC.Columns("SourceID").Width = 85
            gvPIC.Columns("StatusID").Width = 80
            gvPIC.Columns("GroupName").Width = 100
        Catch
        End Try
    End Sub

    Private Sub RecordGridForm22_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The access check runs first. On refusal, blnClose is set so FormClosing skips its
            ' prompt.
            If Not MainMenuHelper.IsFeatureAllowed(92, "Quản lý Công ty") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bạn chưa đăng ký phân hệ ") & 92 & " Để có thể sử dụng chức năng. Vui lòng đăng ký để sử dụng." & AppHelper.AppInfo,
                                    TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                blnClose = True
                Me.Close()
            End If
            ' Restores the size and position that FormClosed stores with SaveFormBounds; 760 and
            ' 700 are passed along with the form.
            FormLauncher.RestoreFormBounds(Me, 760, 700)
            cls = DataAccess2.GetTableSchema(strCompany)
            ' A schema without Fields stops the load, since the captions and layout below all read
            ' from cls.
            If cls.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Class Company bi loi. Xin vui long kiem tra lai."), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
                Exit Sub
            End If

            ' Captions are registered in cls before ApplyColumnLayout uses it further down.
            GridHelper.SetColumnLayoutValue("Code", "Tên NV", cls)
            GridHelper.SetColumnLayoutValue("Name", "Mã vạch", cls)
            GridHelper.SetColumnLayoutValue("GroupName", "Nguồn", cls)
            GridHelper.SetColumnLayoutValue("TypeID", "Kiểu nhân viên", cls)
            GridHelper.SetColumnLayoutValue("SourceID", "Source", cls)
            GridHelper.SetColumnLayoutValue("StatusID", "Status", cls)

            ' strSQL is kept in a field because Refresh and a save with refresh reload the grid
            ' with the same query.
            strTable = "PIC.." & strCompany
            strFilter = String.Empty
            strOrder = "ID"
            strSQL = DataAccess.JoinNonEmpty(strTable, strFilter, strOrder)
            subLoadData()

            ' This count is taken before any edit and is the baseline that FormClosed compares
            ' against.
            lngRows = gvPIC.DataRowCount
            GridHelper.ApplyColumnLayout(gvPIC, cls, aryColumn)
            ' The caption and type lists are sized to match aryColumn, which ApplyColumnLayout
            ' fills. subSave passes aryColumnCaption together with aryColumn.
            aryColumnCaption = DataAccess.CreateBlankStrings(aryColumn.Count)
            aryColumnType = DataAccess.CreateBlankStrings(aryColumn.Count)
            gvPIC.OptionsView.ColumnAutoWidth = True
            ' Calling both toggle handlers directly makes the find panel and auto-filter row match
            ' the buttons' initial checked state.
            bbiFindPanel_CheckedChanged(Nothing, Nothing) : bbiAutoFilter_CheckedChanged(Nothing, Nothing)
            ' Lookups and widths are applied after the data source is set, because they look up
            ' columns created from the loaded table.
            subChangeRepositoryItemLookup()
            subColumnWidth(gvPIC)
            gcItem.ForceInitialize()
            ' Any value other than the default "-1" is matched against the strObjID column, and
            ' that row is focused.
            If strHave <> "-1" Then GridHelper.FocusRowByValue(gvPIC, strHave, strObjID)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form, clears aryGridReadOnly so nothing the delete and pending-change helpers
    ''' recorded there carries over to the fresh rows, then rebinds the grid. Finally closes the
    ''' wait form even if the query throws.
    ''' </summary>
    Private Sub subLoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            aryGridReadOnly.Clear()
            gcItem.DataSource = DataAccess2.FillDataTable(strSQL, "subLoadData")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub bbiRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRefresh.ItemClick
        subLoadData()
    End Sub

    Private Sub bbiDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDelete.ItemClick
        Try
            ' Only an explicit Yes goes on; No and Cancel both leave the rows untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn chuyển những mục đang chọn vào thùng rác?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(gvPIC, aryGridReadOnly, strObjID)
        Catch
        End Try
    End Sub

    Private Sub bbiPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrint.ItemClick, bbiPreview.ItemClick
        gvPIC.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Load also calls this with Nothing arguments. That works because only bbiFindPanel.Checked is
    ''' read.
    ''' </summary>
    Private Sub bbiFindPanel_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles bbiFindPanel.CheckedChanged
        If bbiFindPanel.Checked Then
            gvPIC.OptionsFind.AllowFindPanel = True
            gvPIC.OptionsFind.AlwaysVisible = True
            gvPIC.ShowFindPanel()
        Else
            gvPIC.OptionsFind.AllowFindPanel = False
            gvPIC.OptionsFind.AlwaysVisible = False
            gvPIC.HideFindPanel()
        End If
    End Sub

    Private Sub bbiAutoFilter_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles bbiAutoFilter.CheckedChanged
        gvPIC.OptionsView.ShowAutoFilterRow = bbiAutoFilter.Checked
    End Sub

    Private Sub bbiSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSave.ItemClick
        gvPIC.CloseEditor()
        ' Saving goes ahead only when the current row passes ValidateRow. Otherwise the row stays
        ' in edit and nothing is written.
        If gvPIC.UpdateCurrentRow() Then subSave(True)
    End Sub

    ''' <summary>
    ''' blnRefresh is False when called from FormClosing, since the form is closing and a reload
    ''' isn't needed. The button is disabled during the save and re-enabled in Finally, so a failure
    ''' can't leave it disabled.
    ''' </summary>
    Private Sub subSave(ByVal blnRefresh As Boolean)
        Try
            btnSave.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, gvPIC, strCompany, strTable, strObjID, cls, aryColumn, aryColumnCaption, aryGridReadOnly, Nothing, Nothing, False) Then
                blnFirstFocus = True
                If blnRefresh Then subLoadData()
            End If
        Catch
        Finally
            btnSave.Enabled = True
        End Try
    End Sub

    Private Sub gvPIC_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvPIC.CellValueChanged
    End Sub

    Private Sub gvPIC_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gvPIC.InvalidRowException
        ' NoAction suppresses the grid's default dialog for rows rejected in ValidateRow, so the
        ' user stays on the row without an extra prompt.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub gvPIC_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvPIC.ValidateRow
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            ' Name, Code, TypeID and SourceID must be non-empty; StatusID and GroupName are not
            ' checked here.
            GridHelper.ValidateColumnNotEmpty(view, "Name", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Code", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "TypeID", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "SourceID", e, True)
        Catch
        End Try
    End Sub

    Private Sub gcItem_KeyDown(sender As Object, e As KeyEventArgs) Handles gcItem.KeyDown
        ' The Delete key takes the same confirmed delete path as the toolbar button.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn chuyển những mục đang chọn vào thùng rác?"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.YesNoCancel,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(gvPIC, aryGridReadOnly, strObjID)
        End If
    End Sub

    Private Sub searchsave_Click(sender As Object, e As EventArgs) Handles miCTSave.Click
        bbiSave_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub searchdelete_Click(sender As Object, e As EventArgs) Handles miCTDel.Click
        bbiDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub searchadd_Click(sender As Object, e As EventArgs) Handles miCTAddNew.Click
        gvPIC.AddNewRow()
    End Sub

    Private Sub searchAll_Click(sender As Object, e As EventArgs) Handles miCTSelectAll.Click
        gvPIC.SelectAll()
    End Sub

    Private Sub searchSelectNone_Click(sender As Object, e As EventArgs) Handles miCTSelectNone.Click
        gvPIC.ClearSelection()
    End Sub

    Private Sub RecordGridForm22_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F6 saves and F7 deletes through the toolbar handlers, so the same validation and
        ' confirmation apply.
        If e.KeyCode = Keys.F6 Then bbiSave_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then bbiDelete_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub gvPIC_DoubleClick(sender As Object, e As EventArgs) Handles gvPIC.DoubleClick
        ' A row without an ID, such as a new row not yet saved, is skipped before CInt converts
        ' the ID.
        If gvPIC.GetRowCellValue(gvPIC.FocusedRowHandle, gvPIC.Columns("ID")) Is DBNull.Value OrElse gvPIC.GetRowCellValue(gvPIC.FocusedRowHandle, gvPIC.Columns("ID")) Is Nothing Then Exit Sub
        FormLauncher.OpenLookUpSearchGrid(Me, CInt(gvPIC.GetRowCellValue(gvPIC.FocusedRowHandle, gvPIC.Columns("ID"))),
                  gcItem, String.Empty, Nothing, False, Nothing, gvPIC, Nothing, "ID", Nothing)
    End Sub

    Private Sub miTimPhieu_Click(sender As Object, e As EventArgs) Handles miCTOpen.Click
        ' The context-menu Open item reuses the double-click path, so it acts on the focused row.
        gvPIC_DoubleClick(Nothing, Nothing)
    End Sub

#End Region

#Region "Custom"

    ''' <summary>
    ''' Writes one user-entered text into GroupName of every selected row. blnBegun makes EndUpdate
    ''' run only when BeginUpdate did, so a failure before it can't unbalance the update count.
    ''' </summary>
    Private Sub subGroup()
        Dim blnBegun As Boolean = False
        Try
            Dim strNameTag As String = InputBox(TranslationModule.Translate("Nhập vào một đoạn chữ để nhóm."), TranslationModule.Translate("Nội dung cần nhóm."), String.Empty, 300, 300)
            ' Blank or whitespace-only input aborts; the text that is stored is the untrimmed
            ' input.
            If strNameTag.Trim = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("Bạn chưa nhập nội dung nhóm sản phẩm."), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colMoney As GridColumn = gvPIC.Columns.ColumnByFieldName("GroupName")
            gcItem.BeginUpdate()
            blnBegun = True
            ' GetSelectedRows returns row handles. Every selected row gets the same value, and the
            ' rows stay pending changes until saved.
            For Each intColumn As Integer In gvPIC.GetSelectedRows
                gvPIC.SetRowCellValue(intColumn, colMoney, strNameTag)
            Next
        Catch
        Finally
            If blnBegun Then gcItem.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub gvSlip_ShownEditor(sender As Object, e As EventArgs) Handles gvPIC.ShownEditor
        Try
            ' A column whose Tag is an Integer limits text entry to that value's magnitude; for
            ' example, Tag -50 gives MaxLength 50. Other columns keep the editor's default length.
            If TypeOf gvPIC.FocusedColumn.Tag Is Integer AndAlso TypeOf gvPIC.ActiveEditor Is TextEdit Then
                Dim rpR As RepositoryItemTextEdit = DirectCast(gvPIC.ActiveEditor, TextEdit).Properties
                rpR.MaxLength = Math.Abs(gvPIC.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ShownEditor: " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The context menu and the toolbar button both run subGroup.
    ''' </summary>
    Private Sub miCTGroup_Click(sender As Object, e As EventArgs) Handles miCTGroup.Click
        subGroup()
    End Sub

    Private Sub bbiGroup_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbiGroup.ItemClick
        subGroup()
    End Sub

#End Region

End Class
