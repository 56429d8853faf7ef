' Shows an editable grid with 產品ID, 產品 and 規格 columns and saves the user's edits, new rows and
' deletions back to the backend. On load it fetches a table schema keyed by _fnc_name, applies the
' column layout, builds a select statement and fills the grid through SearchText. Deletions from
' the toolbar, context menu, Delete key or F7 go into _delist, which SearchText clears and which
' the close check and tekymDt_SavData both read. Saving commits the active editor and validates
' the current row first. After a reload it also refreshes the record form from ServiceRegistry.
Option Explicit On
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Public NotInheritable Class EntryGridForm

#Region "Private Fields"
    ''' <summary>
    ''' Caller-supplied LookUpEdit that is refreshed when this form closes, so the caller's picker
    ''' can show the edited data.
    ''' </summary>
    Private LoadCstRbxDatas As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Keys the schema lookup, the save call and the _gdate prefix.
    ''' </summary>
    Private _fnc_name As String = CallerVerifier.GetString2(-1144257937)
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema. It is read by the column layout calls and by the
    ''' save, and a Nothing Fields member aborts loading.
    ''' </summary>
    Private _AccSync As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout during load. Its count then sizes the key lists.
    ''' </summary>
    Private _dtlist As New List(Of String)
    ''' <summary>
    ''' Name of the key column, "Id" by default. It is used to focus a row on load, to record
    ''' deleted rows and to save.
    ''' </summary>
    Private _FntNam As String
    ''' <summary>
    ''' Value looked up in the _FntNam column after load. "-1" means no row is focused.
    ''' </summary>
    Private _OrgIndex As String
    Private _gdate As String
    Private _selectSql As String
    Private _radioButtonId As String
    Private _keyColumn As String
    Private _DtlKy As New List(Of String)
    Private _delky As New List(Of String)
    ''' <summary>
    ''' Pending deletions. Delete actions fill it, SearchText clears it, and the close check and
    ''' save both read it.
    ''' </summary>
    Private _delist As New List(Of String)
    Private ItmRetPrdyb As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Repository editor for the 產品 column, created once per form and registered in
    ''' SetupProductLookUp.
    ''' </summary>
    Private _prdLookUp As New RepositoryItemLookUpEdit

#End Region 'Private Fields

#Region "Public Constructors"

    ''' <summary>
    ''' 窗體主體
    ''' </summary>
    Public Sub New _
        (
            Optional TkyNam As String = "Id",
            Optional ChildText As String = "",
            Optional OrgIndex As String = "-1",
            Optional CanNew As Boolean = True,
            Optional CanDelete As Boolean = True,
            Optional CanPrint As Boolean = True,
            Optional FNcrbdm As LookUpEdit = Nothing,
            Optional FNcRepo As RepositoryItemLookUpEdit = Nothing
        )

        Me.InitializeComponent()

        Me._FntNam = TkyNam
        If ChildText.Length > 0 Then Me.Text = ChildText
        Me.LoadCstRbxDatas = FNcrbdm
        Me.ItmRetPrdyb = FNcRepo
        Me._OrgIndex = OrgIndex
        ' CanNew controls whether FindPanelItem is visible, and CanDelete controls whether
        ' AutoFilterItem is visible.
        If CanNew = True Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If CanDelete = True Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

#End Region 'Public Constructors

#Region "標準FORM控制項"

    ''' <summary>關閉子窗體</summary>
    Private Sub ChildForm_FormClosed _
        (
            sender As Object,
            e As FormClosedEventArgs _
        ) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds in GetDataLoad, so the next opening reuses this size and
        ' position.
        FormLauncher.SaveFormBounds(Me)
        ' Each optional editor passed by the caller is refreshed only when one was supplied.
        If LoadCstRbxDatas IsNot Nothing Then GridHelper.RefreshLookUpValue(LoadCstRbxDatas)
        If ItmRetPrdyb IsNot Nothing Then GridHelper.InitLookUpRepository(ItmRetPrdyb)
    End Sub

    ''' <summary>
    ''' 關閉前檢查資料是否已被改變
    ''' </summary>
    Private Sub ChildForm_FormClosing _
        (
            sender As Object,
            e As FormClosingEventArgs _
        ) Handles Me.FormClosing

        Try
            ' Asks GridHelper whether the view or _delist hold unsaved work. Only then is the user
            ' prompted.
            If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, Me._delist) = True Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate("資料已被改變，需要儲存後再離開?"), TranslationModule.Translate("提示"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        Me.MainGridView.CloseEditor()
                        ' Passes False because the form is closing, so no reload or record-form
                        ' refresh happens. If the current row fails validation, UpdateCurrentRow
                        ' returns False and nothing is saved.
                        If Me.MainGridView.UpdateCurrentRow() Then tekymDt_SavData(False)
                    Case DialogResult.Cancel
                        ' Cancel keeps the form open. No lets it close and drops the pending work.
                        e.Cancel = True     '' Cancel the Closing event from closing the form.
                End Select
            End If
        Catch
        End Try
    End Sub

#End Region '標準FORM控制項

#Region "標準表單提供控制項"

    ''' <summary>設定產品欄的下拉選單</summary>
    Private Sub SetupProductLookUp()
        Try
            ' The Tag holds the source name that is passed on to BindRepositoryLookUpFromFile.
            Me._prdLookUp.Tag = CallerVerifier.GetString2(-1143154361)
            GridHelper.BindRepositoryLookUpFromFile(Me._prdLookUp, CStr(Me._prdLookUp.Tag), CallerVerifier.GetString2(-1144209478), CallerVerifier.GetString2(-1143199720), String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(Me._prdLookUp)
            ' Needs the grid's columns to exist already, which is why GetDataLoad calls this after
            ' SearchText and ApplyColumnLayout.
            Me.MainGridView.Columns("產品").ColumnEdit = Me._prdLookUp
        Catch
        End Try
    End Sub

    ''' <summary>設定欄位顯示與寬度</summary>
    Private Sub Menu_VbsbrwInitialize _
        (
            ByVal GrdVwMainVbs As DevExpress.XtraGrid.Views.Grid.GridView
        )

        Try
            ' The Id key column stays bound for saving but is hidden from the user.
            Me.MainGridView.Columns("Id").Visible = False
            Me.MainGridView.Columns("產品ID").Width = 80
            Me.MainGridView.Columns("產品").Width = 100
            Me.MainGridView.Columns("規格").Width = 130
        Catch

        End Try

    End Sub

    ''' <summary>表單載入</summary>
    Private Sub GetDataLoad _
        (
            sender As Object,
            e As EventArgs _
        ) Handles Me.Load

        Try
            FormLauncher.RestoreFormBounds(Me, 525, 530)
            Me._AccSync = DataAccess2.GetTableSchema(Me._fnc_name)
            ' Without schema fields the form cannot be laid out or saved, so the user is shown an
            ' error and the form is closed.
            If Me._AccSync.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("初始化參數設定失敗"), TranslationModule.Translate("錯誤"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            GridHelper.SetColumnLayoutValue("產品ID", CallerVerifier.GetString2(-1144246835), Me._AccSync)
            GridHelper.SetColumnLayoutValue("產品", CallerVerifier.GetString2(-1143199720), Me._AccSync)
            GridHelper.SetColumnLayoutValue("規格", CallerVerifier.GetString2(-1144246832), Me._AccSync)

            ' The table name gets a "USER_" prefix. For example, _fnc_name "X" gives "USER_X". The
            ' same value goes both into the select text and to the save.
            Me._gdate = "USER_" & Me._fnc_name
            Me._radioButtonId = String.Empty
            Me._keyColumn = "Id"
            ' Built once here from _gdate, the empty _radioButtonId and the key column Id. Every
            ' reload reuses it.
            Me._selectSql = DataAccess.JoinNonEmpty(Me._gdate, Me._radioButtonId, Me._keyColumn)
            SearchText()
            ' Must follow SearchText, because it works on the bound columns and fills _dtlist.
            GridHelper.ApplyColumnLayout(Me.MainGridView, Me._AccSync, Me._dtlist)

            ' The key lists take _dtlist.Count, so they must be created after ApplyColumnLayout
            ' has filled _dtlist.
            Me._DtlKy = DataAccess.CreateBlankStrings(Me._dtlist.Count)
            Me._delky = DataAccess.CreateBlankStrings(Me._dtlist.Count)

            Me.MainGridView.OptionsView.ColumnAutoWidth = True      ''欄自動調整寬
            ' Calls the handlers directly so the grid matches the bar items' initial checked
            ' state, since CheckedChanged does not fire until the user toggles them.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)   ''設定搜尋列
            AutoFilterItem_CheckedChanged(Nothing, Nothing)   ''設定過濾行
            SetupProductLookUp()
            Menu_VbsbrwInitialize(Me.MainGridView)

            ' Initializes the grid now so FocusRowByValue can find rows before the form is shown.
            Me.DataGrid.ForceInitialize()
            ' Focuses the row whose _FntNam cell equals _OrgIndex, which lets the caller open the
            ' form on a given record.
            If Me._OrgIndex <> "-1" Then GridHelper.FocusRowByValue(Me.MainGridView, Me._OrgIndex, Me._FntNam)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>重新載入資料</summary>
    Private Sub SearchText()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloading replaces every row, so deletions recorded against the old rows are
            ' discarded.
            Me._delist.Clear()
            ' Replaces the data source on each call, which also drops any unsaved edits.
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me._selectSql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            ' Closes the wait form in Finally, so it is closed even when the fill throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub Menu_SearchText(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        SearchText()
    End Sub

    ''按下刪除按鈕
    Private Sub BarCheckItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles InfoItem.ItemClick
        Try
            ' Only Yes proceeds. No and Cancel both leave the rows untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("是否確定將資料移除\n注意！！！ 存檔後將一併將後台資料一併移除, 無法回復"), TranslationModule.Translate("確認"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ' Removes the selected rows from the view and records them in _delist through the
            ' _FntNam column. The backend delete happens only on the next save.
            GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me._delist, Me._FntNam)
        Catch
        End Try
    End Sub

    Private Sub Menu_printbarButtonItem5(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' The print and print-preview buttons share this handler, so both open the preview.
        Me.MainGridView.ShowPrintPreview()
    End Sub

    ''' <summary>搜尋列開關</summary>
    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Turning the find panel on also makes it always visible. Turning it off hides it and
        ' disallows reopening it.
        If (FindPanelItem.Checked) Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub

    ''右鍵選單刪除
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        ' The ClearSelectionMenuItem context entry runs the full confirmed delete path.
        ' DeleteMenuItem below only clears the selection.
        BarCheckItem2_ItemClick(Nothing, Nothing)
    End Sub

    ''過濾行開關
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''按下存檔
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Commits the active cell editor so its value is part of the row being validated.
        Me.MainGridView.CloseEditor()
        ' Saves only when the current row passes GridView1_ValidateRow, and asks for a reload
        ' afterwards.
        If Me.MainGridView.UpdateCurrentRow() Then tekymDt_SavData(True)
    End Sub

    ''右鍵選單存檔
    Private Sub EditorSetupMenuItem_Click(sender As Object, e As EventArgs) Handles EditorSetupMenuItem.Click
        BarButtonItem4_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>存檔</summary>
    Private Sub tekymDt_SavData(ByVal reload As Boolean)
        Try
            ' Disabled so the user cannot start a second save while this one runs. Finally
            ' re-enables it even if the save throws.
            Me.SaveItem.Enabled = False
            ' Passes the schema, the column list, the key list and _delist. The reload runs only
            ' when this returns True.
            If GridHelper.SaveModifiedGridRows(Me, Me.MainGridView, Me._fnc_name, Me._gdate, Me._FntNam, Me._AccSync, Me._dtlist, Me._DtlKy, Me._delist, Nothing, Nothing, False) Then
                If reload Then
                    SearchText()
                    ' After a successful reloading save, the record form obtained from
                    ' ServiceRegistry re-runs its query so it shows the saved data.
                    ServiceRegistry.GetRecordGridForm28().RefreshRecordQuery()
                End If
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default error dialog for an invalid row. The row stays in
    ''' edit and UpdateCurrentRow returns False, so callers skip saving.
    ''' </summary>
    Private Sub GridView1_InvalidRowException _
        (
            ByVal sender As Object,
            ByVal e As InvalidRowExceptionEventArgs _
        ) _
        Handles MainGridView.InvalidRowException

        '' Suppress exception by changing the Action parameter to Continue.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow _
        (
            ByVal sender As Object,
            ByVal e As ValidateRowEventArgs _
        ) _
        Handles MainGridView.ValidateRow
        Try
            Dim car As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' All three columns must be filled before a row is accepted.
            GridHelper.ValidateColumnNotEmpty(car, "產品ID", e, True)
            GridHelper.ValidateColumnNotEmpty(car, "產品", e, True)
            GridHelper.ValidateColumnNotEmpty(car, "規格", e, True)
        Catch
        End Try

    End Sub

    ''' <summary>鍵盤刪除按鈕</summary>
    Private Sub GridControl1_KeyDown _
        (
            ByVal sender As Object,
            ByVal e As KeyEventArgs _
        ) _
        Handles DataGrid.KeyDown
        ' The Delete key shares the toolbar's confirmation and delete path.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("是否確定將資料移除\n注意！！！ 存檔後將一併將後台資料一併移除, 無法回復"), TranslationModule.Translate("確認"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me._delist, Me._FntNam)
        End If
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.MainGridView.SelectAll()
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Me.MainGridView.ClearSelection()
    End Sub

    Private Sub ImportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportItem.ItemClick
        ' The import bar item only adds a new row, as AddRowMenuItem does. F5 also reaches it.
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub GridView1_InitNewRow _
        (
            ByVal sender As Object,
            ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs _
        ) _
        Handles MainGridView.InitNewRow
        Try
            ' New rows start with 產品ID 0 instead of DBNull.
            Me.MainGridView.SetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns("產品ID"), 0)
        Catch

        End Try
    End Sub

    ''PASTE FROM CLIPBOARD
    Private Sub PasteFromClipboard()
        Try
            ' A DBNull 產品ID on the focused row, as on the grid's empty last line, blocks the paste
            ' with an alert.
            If Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns("產品ID")) Is DBNull.Value Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("最後一行請勿使用貼上\\n避免資料混亂"), 10000)
                Exit Sub
            End If
            With Me.MainGridView
                .CloseEditor()
                .UpdateCurrentRow()

                Dim inx As Integer
                Dim Dtlist As List(Of String) = New List(Of String)
                ' Each string read becomes one new row with 產品ID 0, the string as 產品 and an empty
                ' 規格. For example, three entries add three rows, and an empty list adds none.
                Dtlist = DataAccess.ReadStringList(CallerVerifier.GetString2(-1143154064))
                For inx = 0 To Dtlist.Count - 1
                    .AddNewRow()
                    .SetRowCellValue(.FocusedRowHandle, .Columns("產品ID"), 0)
                    .SetRowCellValue(.FocusedRowHandle, .Columns("產品"), Dtlist(inx))
                    .SetRowCellValue(.FocusedRowHandle, .Columns("規格"), String.Empty)
                    .UpdateCurrentRow()
                Next
            End With
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''按下PASTE FROM CLIPBOARD
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As EventArgs) Handles ImportMenuItem.Click
        PasteFromClipboard()
    End Sub

    ''快捷鍵
    Private Sub ChildForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Each shortcut is tested separately: F5 adds a row, F6 saves and reloads, and F7 runs the
        ' confirmed delete.
        If e.KeyCode = Keys.F5 Then
            ImportItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            BarButtonItem4_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            BarCheckItem2_ItemClick(Nothing, Nothing)
        End If

    End Sub

    ''限制最大字行輸入數量
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            ' Applies only when the focused column's Tag is an Integer and the active editor is a
            ' TextEdit. MaxLength is the absolute value of the Tag, so a Tag of -20 allows 20
            ' characters.
            If TypeOf Me.MainGridView.FocusedColumn.Tag Is Integer _
                AndAlso TypeOf Me.MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                With DirectCast(Me.MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    ''由欄值取得設定值
                    .MaxLength = Math.Abs(Me.MainGridView.FocusedColumn.Tag)
                End With
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("設定輸入上限值錯誤：" + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''補入資料庫中尚未列出的資料
    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Dim grdView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim srcRow As DataRow
        Dim dTable As DataTable
        Try
            grdView = Me.MainGridView
            grdView.CloseEditor()
            grdView.UpdateCurrentRow()
            ' Works on the DataTable behind the grid's DataView, so rows found or added here are
            ' the bound data.
            dTable = CType(Me.MainGridView.DataSource, DataView).Table
            ' The composite key on 產品ID and 產品 enables the lookup below. Setting it throws if
            ' existing rows repeat a pair, and that error ends up in the alert.
            dTable.PrimaryKey = New DataColumn() {dTable.Columns("產品ID"), dTable.Columns("產品")}
            Dim addCount As Integer = 0
            Dim foundRow As DataRow
            Dim sqlText As String = CallerVerifier.GetString2(-1143084162) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143084229)
            ' Uses the same two-part query text as OpenWindowItem_ItemClick.
            Dim srcTable As DataTable = DatabaseHelper.FillTable(sqlText, CallerVerifier.GetString2(-1144099859), DatabaseHelper.BuildRecordText(0, String.Empty))
            For Each srcRow In srcTable.Rows
                ' Appends only source rows whose (產品ID, 產品) pair is absent, copying 規格 as well.
                ' For example, if the grid holds (5, A) and the source holds (5, A) and (6, B),
                ' one row is added and addCount becomes 1.
                foundRow = dTable.Rows.Find(New Object() {srcRow("產品ID"), srcRow("產品")})
                If foundRow Is Nothing Then
                    grdView.AddNewRow()
                    grdView.SetRowCellValue(grdView.FocusedRowHandle, grdView.Columns("產品ID"), srcRow("產品ID"))
                    grdView.SetRowCellValue(grdView.FocusedRowHandle, grdView.Columns("產品"), srcRow("產品"))
                    grdView.SetRowCellValue(grdView.FocusedRowHandle, grdView.Columns("規格"), srcRow("規格"))
                    grdView.UpdateCurrentRow()
                    addCount += 1
                End If
            Next
            ' Reports how many rows were appended through a translated format string.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143144897)), addCount), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''開啟資料視窗
    Private Sub OpenWindowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenWindowItem.ItemClick
        Try
            ' Reuses an already open owned window if one is found. Otherwise it opens a new
            ' DataGridForm27 on the same query as AddRowItem_ItemClick.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim sqlText As String = CallerVerifier.GetString2(-1143084162) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143084229)
                Dim gridForm As New DataGridForm27(sqlText, TranslationModule.Translate(CallerVerifier.GetString2(-1143084274)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                ' As an owned form it follows this form, so it closes when this form closes.
                Me.AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch
        End Try
    End Sub

#End Region '標準表單提供控制項

End Class
