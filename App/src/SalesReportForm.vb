' Shows a pivot-grid report over `__cnc` rows whose check1 is '甲方', with a date-range filter,
' grouping, summary and layout choices, cell drill-down, print and export. On load the form runs
' two access checks, restores its saved bounds, and ResetDefaults sets the combos and a date range
' from the earliest to the latest stored dateadd. ApplyButton runs LoadData, which binds the query
' result to the grid, and then BuildFields, which recreates every pivot field, applies the current
' summary and grouping choices, and adds the fields hidden. The combo handlers restyle or move
' those same field objects, so they only take effect once BuildFields has created them.
' DataAccess.ControlTypeName is shared query text written by LoadData, GetMinDate and GetMaxDate.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class SalesReportForm
    ''' <summary>
    ''' Pairs with RestoreFormBounds in Load, so the next time the form opens it reuses the size and
    ''' position it had when it was closed.
    ''' </summary>
    Private Sub SalesReportForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    ''' <summary>
    ''' Runs the access checks first, then sizes the form, prepares the export encoding combo and
    ''' applies the defaults. Any exception is shown as a timed alert for 10000 ms, and the form is
    ''' still translated in Finally.
    ''' </summary>
    Private Sub SalesReportForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 169 gates the whole form. When it is refused, the error text includes
            ' AppHelper.AppInfo and the form is asked to close.
            If MainMenuHelper.IsFeatureAllowed(169, "") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("系统错误:Cod-") & CStr(169) & ",请重新注册系统:" & AppHelper.AppInfo, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' This second gate asks the form to close when MainMenuHelper.SentinelValue equals
            ' 784512 and FormLauncher.CodeChars(7) converts to an empty string.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "" Then
                XtraMessageBox.Show(TranslationModule.Translate("次数已经使用完毕,请充值!"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 1012, 710)
            ' Fills ValueEditItem's combo with the shared default items and selects the translated
            ' default entry. ExportItem later passes this value as the encoding option.
            GridHelper.AddDefaultComboItems(CType(ValueEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            ValueEditItem.EditValue = TranslationModule.Translate("默认")
            ' Setting the combo values can raise their EditValueChanged handlers. BuildFields has
            ' not run yet, so the pivot field members are still Nothing, and those handlers' empty
            ' Catch blocks absorb the resulting errors.
            ResetDefaults()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so the form and bar manager texts are translated whether or not
            ' the checks or the setup threw.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The defaults are year grouping, the Sum option ("全顯"), the first layout preset, and a range
    ''' from the earliest to the latest stored dateadd. When neither date can be read, StartDate
    ''' becomes Date.MaxValue and EndDate becomes Date.MinValue, so the range is inverted.
    ''' </summary>
    Private Sub ResetDefaults()
        GroupingCombo.EditValue = "整年"
        SummaryCombo.EditValue = "全顯"
        LayoutCombo.EditValue = "常用1"
        StartDate.DateTime = GetMinDate()
        EndDate.DateTime = GetMaxDate()
    End Sub
    ''' <summary>
    ''' Only restores the filter and option controls. The grid keeps its current data and fields
    ''' until ApplyButton is pressed again.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ResetDefaults()
    End Sub
    ''' <summary>
    ''' Binds the grid directly to the DataTable returned by the query and leaves the field
    ''' definitions alone, which is why ApplyButton calls BuildFields afterwards. The wait form is
    ''' closed in Finally, so a failed query still releases it.
    ''' </summary>
    Private Sub LoadData() '###刷新
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Both bounds use the editors' display format, which is to the minute
            ' (dd/MM/yyyy HH:mm); the end bound is the next minute, exclusive, so the whole
            ' final minute is included. Newest rows come first, ties ordered by
            ' sid. The query text passes through the shared DataAccess.ControlTypeName, which
            ' GetMinDate and GetMaxDate also overwrite, so read it only right after assignment.
            DataAccess.ControlTypeName = "SELECT * FROM `__cnc` WHERE `num1`='" & MainMenuHelper.BuildDisplayText("", "FNumber", MainMenuHelper.DefaultFlag, String.Empty) & "' AND `check1`='甲方' AND `dateadd` >='" & AppHelper.FormatQuotedDate(StartDate.Text) & "' AND `dateadd`<'" & AppHelper.FormatQuotedDate(EndDate.Properties.DisplayFormat.GetDisplayText(EndDate.DateTime.AddMinutes(1))) & "' ORDER BY dateadd DESC,sid ASC" '降序
            ' FillDataTableWithFallback receives the query text that was just assigned. If it
            ' throws, the Catch shows the message for 10000 ms and the previously bound data
            ' source stays in place.
            PivotGrid.DataSource = DataAccess2.FillDataTableWithFallback(DataAccess.ControlTypeName, "")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#Region "1把最小时间写到从。2写成最大时间到至"
    ''' <summary>
    ''' Returns the dateadd of the earliest '甲方' row that has a non-empty dateadd, read through the
    ''' scalar call. The result starts at Date.MaxValue, so a DBNull result or any exception returns
    ''' Date.MaxValue. The method also overwrites DataAccess.ControlTypeName as a side effect.
    ''' </summary>
    Private Function GetMinDate() As Date '###获取最小时间
        Dim zxs As Object
        Dim be As Date = Date.MaxValue
        Try
            DataAccess.ControlTypeName = "SELECT * FROM `__cnc` WHERE `check1`='甲方' AND `dateadd`<>'' ORDER BY dateadd ASC limit 1"
            zxs = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName) 'ExecuteScalar
            If Not zxs Is DBNull.Value Then
                ' The comparison is late-bound on the Object result. Because no date is later than
                ' Date.MaxValue, any real stored date passes and is converted with CDate.
                If zxs < be Then be = CDate(zxs)
            End If
            Return be
        Catch
            Return be
        End Try
    End Function
    ''' <summary>
    ''' Mirrors GetMinDate for the newest row but defaults to Date.MinValue. A missing value or an
    ''' error therefore puts EndDate at the earliest representable date.
    ''' </summary>
    Private Function GetMaxDate() As Date '###获取最大时间
        Dim zxs As Object
        Dim be As Date = Date.MinValue
        Try
            DataAccess.ControlTypeName = "SELECT * FROM `__cnc` WHERE `check1`='甲方' AND `dateadd`<>'' ORDER BY dateadd DESC limit 1"
            zxs = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName) 'ExecuteScalar
            If Not zxs Is DBNull.Value Then
                If zxs > be Then be = CDate(zxs)
            End If
            Return be
        Catch
            Return be
        End Try
    End Function
#End Region
#Region "#查看子表。##返回格式"
    ''' <summary>
    ''' Opens a modal window that lists the source records behind the double-clicked cell, taken
    ''' from the cell's drill-down data source and shown in a plain WinForms DataGrid docked to
    ''' fill. Each double-click builds a fresh 500 by 400 window at 100,100, and that window is
    ''' disposed once ShowDialog returns.
    ''' </summary>
    Private Sub PivotGrid_CellDoubleClick(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotCellEventArgs) Handles PivotGrid.CellDoubleClick
        Dim getc As New Form
        getc.Text = "查看货物明细"
        Dim dataGrid1 As New System.Windows.Forms.DataGrid
        dataGrid1.Parent = getc
        dataGrid1.Dock = DockStyle.Fill
        dataGrid1.DataSource = e.CreateDrillDownDataSource()
        getc.Bounds = New Rectangle(100, 100, 500, 400)
        getc.ShowDialog()
        getc.Dispose()
    End Sub
    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick
        PivotGrid.ShowPrintPreview()
        ' The log entry names the print by the text of the grid's parent control.
        MainMenuHelper.WriteLog(10, "打印" & PivotGrid.Parent.Text)
    End Sub
    Private Sub ExportItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        ' The empty Catch drops any exception that still escapes ExportPivotGrid, so this handler
        ' shows no error dialog of its own.
        Try
            ' The chosen ValueEditItem entry is passed as the encoding option; ExportPivotGrid
            ' shows export errors itself.
            GridHelper.ExportPivotGrid(PivotGrid, CStr(ValueEditItem.EditValue), False) '编码格式改变
        Catch
        End Try
    End Sub
    Private Sub FieldsItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FieldsItem.ItemClick
        ' Opens the same customization window that BuildFields opens after every rebuild, where
        ' the user can drag hidden fields into the grid areas.
        PivotGrid.FieldsCustomization()
    End Sub

#End Region
#Region "#表的布局设置"
    ''' <summary>
    ''' These fields are form members so that the layout, grouping and summary methods can
    ''' reposition the same objects BuildFields created. Each one is Nothing until BuildFields first
    ''' runs, and each rebuild replaces all of them.
    ''' </summary>
    Dim PivotGridField7 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField8 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField9 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField10 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField11 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField12 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField13 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField14 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField15 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField16 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField17 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField18 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField19 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField20 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField21 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField22 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField23 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField24 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField25 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField26 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField27 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField28 As DevExpress.XtraPivotGrid.PivotGridField
    Dim PivotGridField29 As DevExpress.XtraPivotGrid.PivotGridField
    ''' <summary>
    ''' Clears the grid and recreates twenty-three fields. Each field gets a home area from its
    ''' constructor but starts hidden with AreaIndex -1. ApplyLayout is not called here, so after a
    ''' rebuild no field is visible until the user places one or changes LayoutCombo.
    ''' </summary>
    Private Sub BuildFields()
        Try
            PivotGrid.Fields.Clear()
            PivotGridField7 = New DevExpress.XtraPivotGrid.PivotGridField("FNumber", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField7.AreaIndex = -1
            PivotGridField8 = New DevExpress.XtraPivotGrid.PivotGridField("从人数", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField8.AreaIndex = -1
            PivotGridField9 = New DevExpress.XtraPivotGrid.PivotGridField("从主营业务收入", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
            PivotGridField9.AreaIndex = -1
            PivotGridField10 = New DevExpress.XtraPivotGrid.PivotGridField("从固定资产", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
            PivotGridField10.AreaIndex = -1
            PivotGridField11 = New DevExpress.XtraPivotGrid.PivotGridField("至表格", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField11.AreaIndex = -1
            PivotGridField12 = New DevExpress.XtraPivotGrid.PivotGridField("至人数", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField12.AreaIndex = -1
            PivotGridField13 = New DevExpress.XtraPivotGrid.PivotGridField("至主营业务收入", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField13.AreaIndex = -1
            PivotGridField14 = New DevExpress.XtraPivotGrid.PivotGridField("至固定资产", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField14.AreaIndex = -1
            PivotGridField15 = New DevExpress.XtraPivotGrid.PivotGridField("部门", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField15.AreaIndex = -1
            PivotGridField16 = New DevExpress.XtraPivotGrid.PivotGridField("父单位", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField16.AreaIndex = -1
            PivotGridField17 = New DevExpress.XtraPivotGrid.PivotGridField("子单位", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField17.AreaIndex = -1
            PivotGridField18 = New DevExpress.XtraPivotGrid.PivotGridField("情况说明", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField18.AreaIndex = -1
            PivotGridField19 = New DevExpress.XtraPivotGrid.PivotGridField("人员类别", DevExpress.XtraPivotGrid.PivotArea.RowArea)
            PivotGridField19.AreaIndex = -1
            PivotGridField20 = New DevExpress.XtraPivotGrid.PivotGridField("财政人员01", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
            PivotGridField20.AreaIndex = -1
            PivotGridField21 = New DevExpress.XtraPivotGrid.PivotGridField("财政人员02", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField21.AreaIndex = -1
            PivotGridField22 = New DevExpress.XtraPivotGrid.PivotGridField("财政人员03", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField22.AreaIndex = -1
            PivotGridField23 = New DevExpress.XtraPivotGrid.PivotGridField("至最大明细数量", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField23.AreaIndex = -1
            PivotGridField24 = New DevExpress.XtraPivotGrid.PivotGridField("总表", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField24.AreaIndex = -1
            PivotGridField25 = New DevExpress.XtraPivotGrid.PivotGridField("仓库", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField25.AreaIndex = -1
            PivotGridField27 = New DevExpress.XtraPivotGrid.PivotGridField("单头类别", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
            PivotGridField27.AreaIndex = -1
            PivotGridField26 = New DevExpress.XtraPivotGrid.PivotGridField("金额", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField26.AreaIndex = -1
            PivotGridField28 = New DevExpress.XtraPivotGrid.PivotGridField("从汇总十条线", DevExpress.XtraPivotGrid.PivotArea.DataArea)
            PivotGridField28.AreaIndex = -1
            PivotGridField29 = New DevExpress.XtraPivotGrid.PivotGridField("至最大明细数量十条线", DevExpress.XtraPivotGrid.PivotArea.ColumnArea)
            PivotGridField29.AreaIndex = -1
            ' Called before AddRange so that PivotGridField13 and PivotGridField9 already carry
            ' the current SummaryCombo and GroupingCombo choices when they join the grid.
            ApplySummaryType()
            ApplyGrouping()
            PivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {PivotGridField7 _
                                                               , PivotGridField8 _
                                                               , PivotGridField10 _
                                                               , PivotGridField9 _
                                                               , PivotGridField11 _
                                                               , PivotGridField12 _
                                                               , PivotGridField13 _
                                                               , PivotGridField14 _
                                                               , PivotGridField15 _
                                                               , PivotGridField16 _
                                                               , PivotGridField17 _
                                                               , PivotGridField18 _
                                                               , PivotGridField19 _
                                                               , PivotGridField20 _
                                                               , PivotGridField21 _
                                                               , PivotGridField22 _
                                                               , PivotGridField23 _
                                                               , PivotGridField24 _
                                                               , PivotGridField25 _
                                                               , PivotGridField26 _
                                                               , PivotGridField27 _
                                                               , PivotGridField28 _
                                                               , PivotGridField29})
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so the customization window opens even when the rebuild failed,
            ' which still gives the user a way to place fields.
            PivotGrid.FieldsCustomization()
        End Try
    End Sub
    ''' <summary>
    ''' Sets PivotGridField9's caption to the chosen text and maps the choice to a date group
    ''' interval. For example, choosing "整小时" groups by DateHour and shows each group as dd/MM/yyyy
    ''' HH:mm, while "整月" groups by DateMonth with no DateTime value format. An unmatched value
    ''' keeps the previous interval but still clears the format type. Errors are ignored, including
    ''' the one raised when the field is Nothing before BuildFields runs.
    ''' </summary>
    Private Sub ApplyGrouping() '##分组
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            PivotGridField9.Caption = CStr(GroupingCombo.EditValue)
            ' Cleared first so only the day and hour options keep a DateTime value format.
            PivotGridField9.ValueFormat.FormatType = DevExpress.Utils.FormatType.None
            ' Each option is compared against its translated text, so a branch only matches when
            ' the combo holds the translated string.
            If GroupingCombo.EditValue = TranslationModule.Translate("整年") Then
                PivotGridField9.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear
            ElseIf GroupingCombo.EditValue = TranslationModule.Translate("整月") Then
                PivotGridField9.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
            ElseIf GroupingCombo.EditValue = TranslationModule.Translate("整周") Then
                PivotGridField9.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateWeekOfYear
            ElseIf GroupingCombo.EditValue = TranslationModule.Translate("整日") Then
                PivotGridField9.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.Date
                PivotGridField9.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                PivotGridField9.ValueFormat.FormatString = "dd/MM/yyyy"
            ElseIf GroupingCombo.EditValue = TranslationModule.Translate("整小时") Then
                PivotGridField9.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateHour
                PivotGridField9.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                PivotGridField9.ValueFormat.FormatString = "dd/MM/yyyy HH:mm"
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the SummaryCombo choice to PivotGridField13 as Sum, Count, Average, Min or Max.
    ''' Count drops the n2 format so counts show as plain integers. The other options show two
    ''' decimals with group separators, so under an en-US culture 1234.5 appears as 1,234.50.
    ''' </summary>
    Private Sub ApplySummaryType() '###字段值
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            PivotGridField13.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            If SummaryCombo.EditValue = TranslationModule.Translate("全顯") Then
                PivotGridField13.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Sum
                PivotGridField13.CellFormat.FormatString = "n2"
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("頂尾") Then
                PivotGridField13.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Count
                PivotGridField13.CellFormat.FormatString = ""
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("頂上") Then
                PivotGridField13.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Average
                PivotGridField13.CellFormat.FormatString = "n2"
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("尾橫") Then
                PivotGridField13.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Min
                PivotGridField13.CellFormat.FormatString = "n2"
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("尾頂") Then
                PivotGridField13.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Max
                PivotGridField13.CellFormat.FormatString = "n2"
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub SummaryCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummaryCombo.EditValueChanged
        ' Reapplies the choice to the existing field object right away, and no data is reloaded.
        ApplySummaryType()
    End Sub
    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' The order matters: the data is bound first and the fields are rebuilt afterwards, so the
        ' new fields pick up the combos' current settings. The layout preset is not reapplied
        ' here.
        LoadData()
        BuildFields()
    End Sub
    Private Sub GroupingCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GroupingCombo.EditValueChanged
        ApplyGrouping()
    End Sub
    Private Sub LayoutCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LayoutCombo.EditValueChanged
        ApplyLayout()
    End Sub
    ''' <summary>
    ''' Hides the reset list of fields and then places a preset by area index. For example, "常用2"
    ''' puts PivotGridField7 (FNumber) first in the rows, PivotGridField10 then PivotGridField9 in
    ''' the columns, and PivotGridField13 as the only data field, then best-fits the row and column
    ''' fields. "常用1" leaves every reset field hidden. Errors, such as fields still being Nothing,
    ''' are swallowed, and the wait form is always closed.
    ''' </summary>
    Private Sub ApplyLayout()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If LayoutCombo.EditValue = "常用1" Then
                ResetFieldAreas()
            ElseIf LayoutCombo.EditValue = TranslationModule.Translate("常用2") Then
                ResetFieldAreas()
                PivotGridField8.AreaIndex = -1
                PivotGridField7.AreaIndex = 0
                PivotGridField10.AreaIndex = 0
                PivotGridField9.AreaIndex = 1
                PivotGridField13.AreaIndex = 0
                PivotGridField9.BestFit()
                PivotGridField7.BestFit()
            ElseIf LayoutCombo.EditValue = TranslationModule.Translate("常用3") Then
                ResetFieldAreas()
                ' "常用3" puts PivotGridField8 ahead of FNumber in the row area, shows
                ' PivotGridField13 as the data field, and leaves the column area empty.
                PivotGridField8.AreaIndex = 0
                PivotGridField7.AreaIndex = 1
                PivotGridField13.AreaIndex = 0
                PivotGridField8.BestFit()
                PivotGridField7.BestFit()
            ElseIf LayoutCombo.EditValue = TranslationModule.Translate("常用4") Then
                ResetFieldAreas()
                ' "常用4" and "常用5" both use PivotGridField20 in columns and FNumber in rows. They
                ' differ only in the data field: PivotGridField24 for "常用4" and PivotGridField21
                ' for "常用5".
                PivotGridField20.AreaIndex = 0
                PivotGridField7.AreaIndex = 1
                PivotGridField24.AreaIndex = 0
                PivotGridField20.BestFit()
                PivotGridField7.BestFit()
            ElseIf LayoutCombo.EditValue = TranslationModule.Translate("常用5") Then
                ResetFieldAreas()
                PivotGridField20.AreaIndex = 0
                PivotGridField7.AreaIndex = 1
                PivotGridField21.AreaIndex = 0
                PivotGridField20.BestFit()
                PivotGridField7.BestFit()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Hides seventeen fields. PivotGridField14 through PivotGridField19 are not in the list, so
    ''' wherever the user placed them survives a preset change. The empty Catch covers calls made
    ''' before BuildFields has created the fields.
    ''' </summary>
    Private Sub ResetFieldAreas()
        Try
            PivotGridField7.AreaIndex = -1
            PivotGridField8.AreaIndex = -1
            PivotGridField10.AreaIndex = -1
            PivotGridField9.AreaIndex = -1
            PivotGridField11.AreaIndex = -1
            PivotGridField12.AreaIndex = -1
            PivotGridField13.AreaIndex = -1
            PivotGridField20.AreaIndex = -1
            PivotGridField21.AreaIndex = -1
            PivotGridField22.AreaIndex = -1
            PivotGridField23.AreaIndex = -1
            PivotGridField24.AreaIndex = -1
            PivotGridField25.AreaIndex = -1
            PivotGridField26.AreaIndex = -1
            PivotGridField27.AreaIndex = -1
            PivotGridField28.AreaIndex = -1
            PivotGridField29.AreaIndex = -1
        Catch
        End Try
    End Sub
#End Region
#Region "#快捷键"
    Private Sub SalesReportForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown '##快捷键
        ' F9 shows the same feature-code text as the Load check, but as information and without
        ' the AppInfo suffix.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("系统错误:Cod-") & CStr(169), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region
End Class
