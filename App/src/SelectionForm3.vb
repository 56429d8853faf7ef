' A selection dialog that runs a query, shows its rows in a grid with an added tick column, and
' hands the chosen keys back to controls the caller passed in. The constructor stores those target
' controls and the menu settings. Load fetches the data, lays out the columns and pre-ticks rows
' whose keys already sit in the targets. Cell-change handlers keep a running tick count in
' CountItem, and the bulk tick routines set IsUpdating so the count is worked out once at the end.
' The apply handlers write the keys back into the target controls and close the form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class SelectionForm3
    ''' <summary>
    ''' Query text run by LoadData and RefreshData; it is either the caller's SQL or the built-in
    ''' query assembled in the constructor.
    ''' </summary>
    Private FlagSql As String
    Private OutValueName As String
    Private KeyColumn As String
    ''' <summary>
    ''' Optional target control. Its EditValue is read as a comma-separated key list to pre-tick
    ''' rows, and the result string is written back into it.
    ''' </summary>
    Private ValueNameCollection As CheckedComboBoxEdit
    ''' <summary>
    ''' Optional target button. Its Tag carries a comma-separated key list both in and out, and its
    ''' Text and TabIndex are rewritten on apply.
    ''' </summary>
    Private ConfirmButtonControl As SimpleButton = Nothing
    ''' <summary>
    ''' Running count of ticked rows, rebuilt from zero on every pass of MainGridViewRowCountEvent
    ''' and shown in CountItem.
    ''' </summary>
    Private RowCountAfterConfirmButtonControl As Integer
    ''' <summary>
    ''' True while a bulk tick routine is writing cells, so the per-cell count handler returns at
    ''' once instead of rescanning the grid for each row.
    ''' </summary>
    Private IsUpdating As Boolean = False
    Private KeyFieldCode As String = String.Empty
    ''' <summary>
    ''' Number of data rows right after the first load. The apply handlers compare the final count
    ''' with it to choose the button's TabIndex.
    ''' </summary>
    Private RowCountFirstConfirmButtonControl As Integer = 0
    ''' <summary>
    ''' Optional single-value target. It gets one key, either from a double-click or from the first
    ''' ticked row.
    ''' </summary>
    Private IdentifierField As SearchLookUpEdit

    ''' <summary>
    ''' Only stores settings and configures menus; the query runs later in Load. Every parameter is
    ''' optional, so a caller that passes only FrmSql gets all menus shown, multi-select on and no
    ''' targets.
    ''' </summary>
    Sub New(ByVal FrmSql As String, Optional ByVal VirtuaScreen As Integer = 1024, Optional ByVal VirtuaHScreen As Integer = 728, Optional ByVal OutValueNameIn As String = "", Optional ByVal ValueNameCollectionButtonControl As CheckedComboBoxEdit = Nothing, Optional ByVal CaptionNullValue As String = "", Optional ByVal ShowMenuProperties As Boolean = True, Optional ByVal ShowMenuValueNull As Boolean = True, Optional ByVal ShowMenuFindRequest As Boolean = True, Optional ByVal ShowMenuValueFind As Boolean = True, Optional ByVal ShowMenuAppView As Boolean = True, Optional ByVal ShowMenuRefreshLayout As Boolean = True, Optional ByVal ShowMenuFilterSort As Boolean = True, Optional ByVal CheckMultiSelect As Boolean = True, Optional ByVal CheckMode_MultiSelectMode As Boolean = True, Optional ByVal ConfirmButtonControlIn As SimpleButton = Nothing, Optional ByVal CaptionKeyField As String = "", Optional ByVal IdentifierFieldIn As SearchLookUpEdit = Nothing)
        Me.InitializeComponent()
        If FrmSql = String.Empty Then
            ' An empty FrmSql selects the built-in query. It is concatenated from GetString2
            ' fragments and BuildDisplayText results, each fed one of MainMenuHelper's feature
            ' flags, so the query text depends on which flags are on. Several BuildDisplayText
            ' second arguments are the same keys that Load later uses as grid column names.
            FlagSql = CallerVerifier.GetString2(-1144317490) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144105735), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144317215) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317358), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316990), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317130), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144316838) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1144316609) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1144316162), MainMenuHelper.FeatureFourEnabled, String.Empty) & "," & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) & "," & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1144184595), MainMenuHelper.FeatureFiveEnabled, String.Empty) & "," & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316300), CallerVerifier.GetString2(-1144328669), MainMenuHelper.FeatureSixEnabled, String.Empty) & "," & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316326), CallerVerifier.GetString2(-1144315958), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144040915), CallerVerifier.GetString2(-1144181396), MainMenuHelper.FeatureEightEnabled, String.Empty) & "," & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144315951), CallerVerifier.GetString2(-1144328739), MainMenuHelper.FeatureNineEnabled, String.Empty) & CallerVerifier.GetString2(-1144315993)
        Else
            FlagSql = FrmSql
        End If

        ' The caption is translated here, and Load's Finally translates the whole form again
        ' through TranslateForm.
        Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144266138))
        OutValueName = OutValueNameIn
        ' This value from CaptionNullValue is only provisional, because Load overwrites KeyColumn
        ' before passing it to FixColumns.
        KeyColumn = CaptionNullValue
        ValueNameCollection = ValueNameCollectionButtonControl
        ConfirmButtonControl = ConfirmButtonControlIn
        KeyFieldCode = CaptionKeyField
        IdentifierField = IdentifierFieldIn
        ' Each flag is turned into a visibility through GridHelper.BoolToIndex and a cast. Going
        ' by the code, ShowMenuValueNull drives the find panel item, ShowMenuFindRequest the group
        ' panel item, ShowMenuRefreshLayout the multi-select item and ShowMenuFilterSort the
        ' selection-mode item.
        Me.ViewMenu.Visibility = CType(GridHelper.BoolToIndex(ShowMenuProperties), BarItemVisibility)
        Me.FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowMenuValueNull), BarItemVisibility)
        Me.GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(ShowMenuFindRequest), BarItemVisibility)
        Me.AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(ShowMenuValueFind), BarItemVisibility)
        Me.FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(ShowMenuAppView), BarItemVisibility)
        Me.MultiSelectCheckItem.Visibility = CType(GridHelper.BoolToIndex(ShowMenuRefreshLayout), BarItemVisibility)
        Me.SelectionModeItem.Visibility = CType(GridHelper.BoolToIndex(ShowMenuFilterSort), BarItemVisibility)
        ' Load re-applies MultiSelect and MultiSelectMode from MultiSelectCheckItem and
        ' SelectionModeItem, so the two items are set from these constructor values first.
        Me.MultiSelectCheckItem.Checked = CheckMultiSelect
        Me.SelectionModeItem.Checked = CheckMode_MultiSelectMode
        ' The grid options are set directly as well as through the menu items. The result is the
        ' same whether or not the CheckedChanged handlers fire on these assignments.
        Me.GridView.OptionsSelection.MultiSelect = CheckMultiSelect
        If CheckMode_MultiSelectMode Then
            Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub frmExchange_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the window bounds on close, paired with RestoreFormBounds in Load, which falls
        ' back to 1000 by 750.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Returns nothing. It binds the query result through its DefaultView, so later sorting and
    ''' filtering in the grid act on that view while the table is never touched again directly.
    ''' </summary>
    Private Sub LoadData()
        ' Hiển thị dữ liệu
        Dim tblView As DataTable = DataAccess2.FillDataTable(FlagSql, "tblView")

        ' Thêm cột xác nhận
        Dim col_ As New DataColumn("Xác nhận", Type.GetType("System.Boolean"))
        ' Disallowing nulls with a default of False means each fetched row starts unticked. The "=
        ' True" tests in the count and Get routines then always compare a real Boolean.
        col_.AllowDBNull = False
        col_.DefaultValue = False
        tblView.Columns.Add(col_)
        ' Ordinal 1 puts the tick column second, right after the first query column, before Load
        ' fixes it to the left edge.
        tblView.Columns("Xác nhận").SetOrdinal(1)
        GridControl.DataSource = tblView.DefaultView
    End Sub

    ''' <summary>
    ''' Makes every current column read-only. Load calls it after the data is bound and then turns
    ''' editing back on for the tick column alone.
    ''' </summary>
    Private Sub LockColumns()
        For ColIndex As Integer = 0 To GridView.Columns.Count - 1
            GridView.Columns(ColIndex).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Order matters here. Data is loaded before the columns are configured, the first row count is
    ''' taken before any ticks, and pre-ticking runs last so the count it triggers sees the finished
    ''' grid. Any step that throws, such as a missing column name, skips every step after it.
    ''' </summary>
    Private Sub frmExchange_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Show the form without opening the SplashForm
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 1000, 750)

            LoadData()

            ' Captured once here and never refreshed, so RefreshData does not change the baseline
            ' the apply handlers compare against.
            RowCountFirstConfirmButtonControl = GridView.DataRowCount

            ' Set Rights
            GridView.OptionsBehavior.Editable = True
            ' Set allow find
            GridView.OptionsFind.HighlightFindResults = True
            ' Set Find
            FindPanelItem.Checked = True
            ' Thiết lập tìm kiếm
            PopMenuItemShowNewFilter(Nothing, Nothing)
            ' The menu handlers are called directly with Nothing arguments so the grid options
            ' follow the items' current Checked state. This holds whether or not setting Checked
            ' above raised CheckedChanged.
            PopupMenuShowHideGroup(Nothing, Nothing)
            AutoFilterItem.Checked = True
            PopupMenuShowHideAutoFilterRow(Nothing, Nothing)
            SelectSingleAllRowChange(Nothing, Nothing)
            PopMenuItemChooseMany(Nothing, Nothing)
            ' Must run before the AllowEdit line below; in the other order the tick column would
            ' be locked too.
            LockColumns()

            GridView.Columns("Xác nhận").OptionsColumn.AllowEdit = True
            GridView.Columns("Xác nhận").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            GridView.Columns("Xác nhận").AppearanceCell.BackColor = Color.LightPink
            ' The key column that the tick, double-click and Get routines read is hidden from view
            ' but stays in the data.
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144074188)).Width = 55
            GridView.Columns("Xác nhận").Width = 60
            GridView.Columns(CallerVerifier.GetString2(-1144246835)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144105735)).Width = 180
            GridView.Columns(CallerVerifier.GetString2(-1144265775)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144118279)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144118336)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144234784)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144118350)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144223720)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144265848)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265848)).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ' The display format is a GetString2 prefix followed by FormLauncher.ColorSchemeIndex,
            ' so the format string changes with that setting.
            GridView.Columns(CallerVerifier.GetString2(-1144265848)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144189172) & FormLauncher.ColorSchemeIndex.ToString()
            GridView.Columns(CallerVerifier.GetString2(-1144265848)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            GridView.Columns(CallerVerifier.GetString2(-1144340575)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144106143)).Width = 60
            GridView.Columns(CallerVerifier.GetString2(-1144118419)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144265873)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265920)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144184595)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144328669)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265921)).Width = 60
            GridView.Columns(CallerVerifier.GetString2(-1144181396)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144328739)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144213696)).Width = 90
            GridView.Columns(CallerVerifier.GetString2(-1144265982)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265967)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265486)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265513)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265592)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265617)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144265664)).Width = 80
            ' Replaces the constructor's CaptionNullValue with a fixed column name before
            ' FixColumns receives it.
            KeyColumn = CallerVerifier.GetString2(-1144265681)
            GridHelper.FixColumns(GridControl, GridView, KeyColumn)
            ' Pre-ticks rows from the incoming target values, then refreshes CountItem through its
            ' own Finally.
            ThietLapChonChoCheck()
        Catch exc As Exception
            ' Close the Splashform before showing the error message...
            SplashScreenManager.CloseForm(False)
            ' Errors are shown in a message box instead of being thrown. The form still opens,
            ' showing whatever was loaded before the failure.
            XtraMessageBox.Show(exc.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            ' Runs in Finally, so translation and centring happen even after a failed load.
            MyBase.CenterToScreen()
            ' Close the Splashform
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks each grid row whose key matches an entry from the incoming lists. Example: EditValue
    ''' "'12','15'" loses its quotes, becomes "12,15" and splits into 12 and 15, so the rows with
    ''' keys 12 and 15 are ticked. Matching is an exact string comparison after CStr, with no
    ''' trimming, so " 15" does not match "15".
    ''' </summary>
    Private Sub ThietLapChonChoCheck()
        Try
            ' Đánh dấu đang cập nhật
            IsUpdating = True
            ' Show the form without opening the SplashForm
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The loop index is used as a row handle, covering 0 to DataRowCount - 1.
            Dim ValueIndex As Integer
            ' Lấy cột khóa và cột xác nhận
            Dim Col1_ As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))
            Dim Col2_ As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("Xác nhận")

            ' Bắt đầu cập nhật
            GridControl.BeginUpdate()

            ' Lấy danh sách các khóa cần thêm
            Dim ListCode As New List(Of String)
            ' ToString on a Nothing EditValue or Tag throws. The Catch then shows a timed alert,
            ' and no rows are ticked.
            If ValueNameCollection IsNot Nothing Then ListCode.AddRange(ValueNameCollection.EditValue.ToString().Replace("'", String.Empty).Split(","c))
            If ConfirmButtonControl IsNot Nothing Then ListCode.AddRange(ConfirmButtonControl.Tag.ToString().Replace("'", String.Empty).Split(","c))

            ' Duyệt các bản ghi
            For ValueIndex = 0 To GridView.DataRowCount - 1
                ' Xử lý check theo điều kiện
                If ListCode.Contains(CStr(GridView.GetRowCellValue(ValueIndex, Col1_))) Then
                    ' Each write raises CellValueChanging and CellValueChanged, but IsUpdating
                    ' makes those counts return early.
                    Me.GridView.SetRowCellValue(ValueIndex, Col2_, True)
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Kết thúc update gridview
            GridControl.EndUpdate()
            ' Đóng dấu đang cập nhật
            IsUpdating = False
            ' Called after IsUpdating is cleared, so one full rescan sets CountItem to the real
            ' tick count.
            MainGridViewRowCountEvent(-1, False)
            ' Close the Splashform
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Xử lý hiện thị tìm kiếm
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PopMenuItemShowNewFilter(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Checked turns the find panel on and keeps it visible; unchecked removes it entirely.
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

    Private Sub PopupMenuShowHideGroup(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.GridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub PopupMenuShowHideAutoFilterRow(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' The handler names do not match their items: RowIndicatorItem opens customization,
    ''' MultiSelectModeItem hides columns and EnableFiltersItem shows them.
    ''' </summary>
    Private Sub PopupShowCustomization(sender As Object, e As ItemClickEventArgs) Handles RowIndicatorItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.GridView, True)
    End Sub

    Private Sub PopupShowFilterEdior(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        ' Only forwards to GridHelper.ShowFilterEditorOnSecondColumn; this form adds no filter
        ' logic of its own.
        GridHelper.ShowFilterEditorOnSecondColumn(Me.GridView)
    End Sub

    Private Sub PopupHideColumns(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView, False, False, False)
    End Sub

    Private Sub PopupShowColumns(sender As Object, e As ItemClickEventArgs) Handles EnableFiltersItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView, True, False, False)
    End Sub
    ''' <summary>
    ''' Xử lý đổi chế độ chọn
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SelectSingleAllRowChange(sender As Object, e As ItemClickEventArgs) Handles SelectionModeItem.CheckedChanged
        ' Checked selects whole rows, and unchecked selects individual cells. The caption swaps
        ' between a translated GetString2 text and a fixed translated text.
        If SelectionModeItem.Checked Then
            SelectionModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            SelectionModeItem.Caption = TranslationModule.Translate("Chế độ chọn nhiều")
            GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub PopMenuItemChooseMany(sender As Object, e As ItemClickEventArgs) Handles MultiSelectCheckItem.CheckedChanged
        Me.GridView.OptionsSelection.MultiSelect = MultiSelectCheckItem.Checked
    End Sub

    ''' <summary>
    ''' Rebinds the grid through BindGridFromCode with the same FlagSql. Errors are swallowed, so a
    ''' failed refresh only closes the wait form.
    ''' </summary>
    Private Sub RefreshData(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' Show the form without opening the SplashForm
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl, FlagSql)
        Catch
        Finally
            ' Close the Splashform
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub PopMenuItemAutoFit(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        Try
            ' Only a double-click on a data row returns; one on a column header, the filter row or
            ' the tick box cell does nothing.
            Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView.CalcHitInfo(GridControl.PointToClient(Control.MousePosition))
            ' Only a double-click on a data row goes on. A double-click on a header, a group row
            ' or the filter row does nothing.
            If Not (hitInfo.InRow AndAlso GridView.IsDataRow(hitInfo.RowHandle)) Then Exit Sub
            ' The tick cell is skipped so that double-clicking a tick box does not also apply and
            ' close the form.
            If hitInfo.Column IsNot Nothing AndAlso hitInfo.Column.FieldName = "Xác nhận" Then Exit Sub
            ' With a single-value target, the focused row's key is returned directly and the tick
            ' state is ignored. Without one, the full apply path runs.
            If IdentifierField IsNot Nothing Then
                ' Set giá trị
                IdentifierField.EditValue = GridView.GetRowCellValue(GridView.FocusedRowHandle, CallerVerifier.GetString2(-1144101327))
                ' Đóng form
                MyBase.Close()
            Else
                PopMenuItemChooseOK(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Any exception is swallowed and the form still closes in Finally. Steps after a failure are
    ''' skipped silently.
    ''' </summary>
    Private Sub PopMenuItemChooseOK(sender As Object, e As ItemClickEventArgs) Handles ApplyItem.ItemClick
        Try
            ' Close Editor Cell
            GridView.CloseEditor()
            ' Gán các giá trị sinh cột cần trả về vào
            If ValueNameCollection IsNot Nothing Then ValueNameCollection.SetEditValue(GetCheckNumber())
            ' Gán các giá trị đếm số nguyên cần trả
            If IdentifierField IsNot Nothing Then
                ' GetCheckNumber, called just above when ValueNameCollection is set, rewrites
                ' CountItem.Caption to the data row count. This test then sees that count instead
                ' of the tick count. The first ticked key is written only when the caption equals
                ' the GetString2 constant; otherwise a warning is shown and the form still closes.
                If CountItem.Caption = CallerVerifier.GetString2(-1144101506) Then
                    IdentifierField.EditValue = GetCheck()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144265671)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            If ConfirmButtonControl IsNot Nothing Then
                ' Gán các giá trị sinh cột cần trả về vào
                ConfirmButtonControl.Tag = GetCheckNumber()
                ' The button text becomes KeyFieldCode followed by the count in brackets. Example:
                ' KeyFieldCode "Mã" and a count of 3 give "Mã(3)".
                ConfirmButtonControl.Text = String.Format("{0}({1})", KeyFieldCode, CountItem.Caption)
                ' Example: 40 rows at load and a caption of "40" give TabIndex 0; a caption of "3"
                ' gives TabIndex 1. A caption that is not numeric makes CDbl throw, which skips
                ' the TabIndex update.
                If RowCountFirstConfirmButtonControl = CDbl(CountItem.Caption) Then
                    ConfirmButtonControl.TabIndex = 0
                Else
                    ConfirmButtonControl.TabIndex = 1
                End If
            End If

        Catch
        Finally
            ' Đóng form
            MyBase.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Lấy chuỗi kết quả theo đúng danh sách ghi trong lưới
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCheckNumber() As String
        Try
            Dim outReturn As String = String.Empty
            ' Duyệt các dòng
            For rowindex As Integer = 0 To Me.GridView.DataRowCount - 1
                ' With &, a null cell becomes an empty entry, so the result can hold empty items
                ' such as "5,,9".
                outReturn += Me.GridView.GetRowCellValue(rowindex, CallerVerifier.GetString2(-1144101327)) & ","
            Next
            ' Cắt chuỗi đi dấu phẩy cuối
            If outReturn.Length > 0 Then
                ' Removes the single trailing comma; with no rows the string stays empty, and
                ' Substring is never called on it.
                outReturn = outReturn.Substring(0, outReturn.Length - 1)
            End If
            ' Đếm tổng dòng
            CountItem.Caption = GridView.DataRowCount.ToString()
            Return outReturn
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub PopMenuItemKhongMoFile(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        MyBase.Close()
    End Sub

    Private Sub NotifyMenuDongY_Click(sender As Object, e As EventArgs) Handles ApplyMenuItem.Click
        PopMenuItemChooseOK(Nothing, Nothing)
    End Sub

    Private Sub NotifyMenuThoat_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        MyBase.Close()
    End Sub

    ' Thay đổi sự kiện đếm số lượng bản ghi đang được chọn
    Private Sub MainGridViewRowCountEvent(RowHandle As Integer, Val As Boolean)
        ' Counts ticked rows from scratch. RowHandle -1 reads every row from the grid. Any other
        ' handle reads the other rows from the grid but counts that row from Val, because during
        ' CellValueChanging the edited value is not yet stored. Example: ticks T, F, F and the
        ' user ticks row 1 gives handle 1 with Val True, which counts 2.
        Try
            ' Bulk routines set IsUpdating, so this returns at once and leaves CountItem unchanged
            ' until they call back with -1.
            If IsUpdating Then Exit Sub
            Try
                Dim ValueIndex As Integer

                ' Lấy cột xác nhận
                Dim Col1_ As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("Xác nhận")
                RowCountAfterConfirmButtonControl = 0
                ' Duyệt các bản ghi
                For ValueIndex = 0 To GridView.DataRowCount - 1
                    If RowHandle = -1 Then
                        ' Xử lý check theo điều kiện
                        If GridView.GetRowCellValue(ValueIndex, Col1_) = True Then
                            RowCountAfterConfirmButtonControl += 1
                        End If
                    ElseIf ValueIndex = RowHandle Then
                        If Val Then
                            RowCountAfterConfirmButtonControl += 1
                        End If
                    Else
                        ' Xử lý check theo điều kiện
                        If GridView.GetRowCellValue(ValueIndex, Col1_) = True Then
                            RowCountAfterConfirmButtonControl += 1
                        End If
                    End If
                Next
            Catch
            Finally
                ' In Finally, so the caption is updated even if the loop throws part way, showing
                ' the partial count.
                CountItem.Caption = RowCountAfterConfirmButtonControl.ToString()
            End Try
        Catch
        End Try
    End Sub
    ' Thay đổi sự kiện đếm số lượng bản ghi đang được chọn
    Private Sub MainGridViewRowCountEvent(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanging
        If e.Column.FieldName = "Xác nhận" Then
            ' Passes the pending value so the count already includes the edit the user is making.
            MainGridViewRowCountEvent(e.RowHandle, CBool(e.Value))
        End If
    End Sub
    Private Sub MainGridViewRowCountEvent1(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        If e.Column.FieldName = "Xác nhận" Then
            ' After the value is stored, a full rescan confirms the count and corrects anything
            ' the pending pass got wrong.
            MainGridViewRowCountEvent(-1, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets every data row's tick to IsCheck. The loop uses DataRowCount, so only the rows the view
    ''' currently lists are touched, and CountItem is recomputed once at the end.
    ''' </summary>
    Private Sub PopMenuItemChooseAll(IsCheck As Boolean)
        Try
            ' Đánh dấu đang cập nhật
            IsUpdating = True
            ' Show the form without opening the SplashForm
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Lấy cột xác nhận
            Dim Col2_ As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("Xác nhận")

            ' Bắt đầu cập nhật
            GridControl.BeginUpdate()

            ' Duyệt các bản ghi
            For ValueIndex As Integer = 0 To GridView.DataRowCount - 1
                ' Each SetRowCellValue raises the change events, but IsUpdating keeps them from
                ' rescanning the grid for every row.
                Me.GridView.SetRowCellValue(ValueIndex, Col2_, IsCheck)
            Next

        Catch
        Finally
            ' Kết thúc update gridview
            GridControl.EndUpdate()
            ' Đóng dấu đang cập nhật
            IsUpdating = False
            MainGridViewRowCountEvent(-1, False)

            ' Close the Splashform
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        PopMenuItemChooseAll(True)
    End Sub

    Private Sub UncheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        PopMenuItemChooseAll(False)
    End Sub

    ''' <summary>
    ''' Despite its name, this ticks or unticks only the rows returned by GetSelectedRows, not all
    ''' rows; the selection mode and MultiSelect decide what that set holds.
    ''' </summary>
    Private Sub PopMenuItemCheckAll(IsCheck As Boolean)
        Try
            ' Đánh dấu đang cập nhật
            IsUpdating = True
            ' Show the form without opening the SplashForm
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Lấy cột xác nhận
            Dim Col2_ As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("Xác nhận")

            ' Bắt đầu cập nhật
            GridControl.BeginUpdate()

            ' Lấy các dòng được chọn
            Dim selectedrows() As Integer = GridView.GetSelectedRows()

            ' Duyệt qua các dòng được chọn
            For Each aRowHandle As Integer In selectedrows
                ' Handles come straight from the selection, so this does not depend on the
                ' DataRowCount index loop used elsewhere.
                Me.GridView.SetRowCellValue(aRowHandle, Col2_, IsCheck)
            Next

        Catch
        Finally
            ' Kết thúc update gridview
            GridControl.EndUpdate()
            ' Đóng dấu đang cập nhật
            IsUpdating = False
            MainGridViewRowCountEvent(-1, False)

            ' Close the Splashform
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles CheckSelectedMenuItem.Click
        PopMenuItemCheckAll(True)
    End Sub

    Private Sub UncheckSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckSelectedMenuItem.Click
        PopMenuItemCheckAll(False)
    End Sub
    ''' <summary>
    ''' Lấy ds chọn
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCheck1() As String
        Dim outReturn As String
        Dim rowindex As Integer
        Try
            outReturn = String.Empty
            ' Duyệt các dòng đã chọn
            Dim Col1_ As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("Xác nhận")
            For rowindex = 0 To Me.GridView.DataRowCount - 1
                If GridView.GetRowCellValue(rowindex, Col1_) = True Then
                    outReturn += Me.GridView.GetRowCellValue(rowindex, CallerVerifier.GetString2(-1144101327)) & ","
                End If
            Next
            If outReturn.Length > 0 Then
                outReturn = outReturn.Substring(0, outReturn.Length - 1)
            End If
            Return outReturn
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Lấy khóa của dòng đầu tiên được xác nhận
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCheck() As Integer
        Try
            Dim Col1_ As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns.ColumnByFieldName("Xác nhận")
            ' Duyệt các dòng đã chọn
            For rowindex As Integer = 0 To Me.GridView.DataRowCount - 1
                If GridView.GetRowCellValue(rowindex, Col1_) = True Then
                    Return CInt(GridView.GetRowCellValue(rowindex, CallerVerifier.GetString2(-1144101327)))
                End If
            Next
            Return 0
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same flow as PopMenuItemChooseOK, but it returns only ticked keys through GetCheck1, which
    ''' leaves CountItem showing the tick count. It assigns EditValue directly instead of calling
    ''' SetEditValue. It has no Try, so an exception reaches the caller and the form stays open.
    ''' </summary>
    Private Sub PopMenuItemChooseOKVaThoatChucNang(sender As Object, e As System.EventArgs) Handles ApplyCheckedMenuItem.Click
        ' Close Editor Cell
        GridView.CloseEditor()
        ' Gán các giá trị sinh cột cần trả về vào
        If ValueNameCollection IsNot Nothing Then ValueNameCollection.EditValue = GetCheck1()
        ' Gán các giá trị đếm số nguyên cần trả
        If IdentifierField IsNot Nothing Then
            ' Here the caption is still the tick count from MainGridViewRowCountEvent, so this
            ' test compares the number of ticked rows with the GetString2 constant.
            If CountItem.Caption = CallerVerifier.GetString2(-1144101506) Then
                IdentifierField.EditValue = GetCheck()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144265671)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        If ConfirmButtonControl IsNot Nothing Then
            ' Gán các giá trị sinh cột cần trả về vào
            ConfirmButtonControl.Tag = GetCheck1()
            ConfirmButtonControl.Text = String.Format("{0}({1})", KeyFieldCode, CountItem.Caption)
            ' Same TabIndex rule as in PopMenuItemChooseOK. It compares the tick count with the
            ' row count taken at load, so ticking every loaded row gives TabIndex 0.
            If RowCountFirstConfirmButtonControl = CDbl(CountItem.Caption) Then
                ConfirmButtonControl.TabIndex = 0
            Else
                ConfirmButtonControl.TabIndex = 1
            End If
        End If
        ' Đóng form
        MyBase.Close()
    End Sub
    ''' <summary>
    ''' The bar item and the context menu item both reach the same apply-ticked routine, so both
    ''' apply paths behave alike.
    ''' </summary>
    Private Sub PopMenuItemMoFiles(sender As Object, e As ItemClickEventArgs) Handles ApplyCheckedItem.ItemClick
        PopMenuItemChooseOKVaThoatChucNang(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The bar items below repeat the context menu actions, all going through PopMenuItemChooseAll
    ''' or PopMenuItemCheckAll.
    ''' </summary>
    Private Sub CheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        PopMenuItemChooseAll(True)
    End Sub
    Private Sub UncheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        PopMenuItemChooseAll(False)
    End Sub
    Private Sub CheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        PopMenuItemCheckAll(True)
    End Sub
    Private Sub PopMenuItemUnChooseAll(sender As Object, e As ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        PopMenuItemCheckAll(False)
    End Sub
End Class
