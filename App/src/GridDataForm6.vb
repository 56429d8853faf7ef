' Shows a DevExpress grid of report data in a form whose toolbar options are chosen by the caller
' and whose bounds persist between openings. The constructor stores the data sources and column
' lists, sets toolbar visibility and check states, and restores the saved bounds. Load then binds
' the data, applies captions and column removal, and replays the toggle handlers so the view
' matches those checks. FormClosed saves the bounds back, and the toolbar handlers change view
' options at run time.
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridDataForm6
    ''' <summary>
    ''' Column keys, paired by position with DataGridViewCaptionStringList when
    ''' SetGridColumnCaptions runs at load; Nothing skips captioning.
    ''' </summary>
    Dim GridStringList As New List(Of String)
    Dim DataGridViewCaptionStringList As New List(Of String)
    ''' <summary>
    ''' Columns passed to RemoveGridColumns at load; the constructor fills it from GrvWiedth, and
    ''' Nothing skips the removal.
    ''' </summary>
    Dim HiddenColumnList As New List(Of String)
    ''' <summary>
    ''' MenuText holds the constructor's FormText argument and is the code that BindGridFromCode
    ''' loads data from, both at load and on reload.
    ''' </summary>
    Dim MenuText, GridName, FixColumnText As String
    Dim tmpDs As DataSet
    Dim tmptbl As DataTable


    Public Sub New(ByVal FormText As String, ByVal MenuText As String, Optional Heigth As Integer = 1024, Optional Width As Integer = 728,
                    Optional GridName As String = "", Optional sort As String = "", Optional A As Boolean = True,
                    Optional B As Boolean = True, Optional C As Boolean = True, Optional D As Boolean = True, Optional E As Boolean = True,
                    Optional F As Boolean = True, Optional G As Boolean = True, Optional H As Boolean = True, Optional I As Boolean = True,
                    Optional J As Boolean = True,
                    Optional Jv As List(Of String) = Nothing, Optional GrvFn As List(Of String) = Nothing, Optional GrvWiedth As List(Of String) = Nothing, Optional DS As DataSet = Nothing, Optional DTable As DataTable = Nothing)
        InitializeComponent()
        ' The FormText argument becomes the data code, while the MenuText argument becomes the
        ' window caption.
        Me.MenuText = FormText
        Me.Text = MenuText
        Me.GridName = GridName
        Me.tmpDs = DS
        Me.tmptbl = DTable
        Me.FixColumnText = sort
        Me.GridStringList = Jv
        Me.DataGridViewCaptionStringList = GrvFn
        Me.HiddenColumnList = GrvWiedth

        ' Each flag from A to G is turned into a BarItemVisibility value for one toolbar item, so
        ' False hides that item without changing the view option behind it.
        ViewSubMenu.Visibility = CType(GridHelper.BoolToIndex(A), BarItemVisibility)
        FindPanelCheck.Visibility = CType(GridHelper.BoolToIndex(B), BarItemVisibility)
        GroupPanelCheck.Visibility = CType(GridHelper.BoolToIndex(C), BarItemVisibility)
        AutoFilterRowCheck.Visibility = CType(GridHelper.BoolToIndex(D), BarItemVisibility)
        FilterEditorButton.Visibility = CType(GridHelper.BoolToIndex(E), BarItemVisibility)

        MultiSelectCheck.Visibility = CType(GridHelper.BoolToIndex(F), BarItemVisibility)
        MultiSelectModeCheck.Visibility = CType(GridHelper.BoolToIndex(G), BarItemVisibility)
        Me.MultiSelectCheck.Checked = H
        Me.MultiSelectModeCheck.Checked = I
        MainView.OptionsSelection.MultiSelect = H
        If I Then
            MainView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect

        Else
            MainView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If


        Me.FooterCheck.Checked = J
        ' Heigth and Width are narrowed with CShort, so a value above 32767 raises
        ' OverflowException here, before the form is shown.
        FormLauncher.RestoreFormBounds(Me, CShort(Heigth), CShort(Width))

    End Sub


    Private Sub frmDisplayReport_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the current bounds so that RestoreFormBounds in the constructor can reuse them
        ' the next time the form opens.
        FormLauncher.SaveFormBounds(Me)

    End Sub

    Private Sub frmDisplayReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The wait form stays up until Finally closes it, whether the load succeeds or fails.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            GridHelper.AddDefaultComboItems(CType(ComboEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate("尚未選擇廠別")

            ' DS takes priority over DTable; only when both are Nothing is the grid filled from
            ' the data code in MenuText.
            If tmpDs Is Nothing Then
                If tmptbl Is Nothing Then
                    DataAccess2.BindGridFromCode(Me.DataGrid, MenuText)
                Else
                    DataGrid.DataSource = tmptbl
                End If
            Else
                DataGrid.DataSource = tmpDs
            End If

            If GridStringList IsNot Nothing Then
                GridHelper.SetGridColumnCaptions(Me.MainView, GridStringList, DataGridViewCaptionStringList)
            End If
            If HiddenColumnList IsNot Nothing Then
                GridHelper.RemoveGridColumns(Me.MainView, HiddenColumnList)
            End If
            Me.MainView.OptionsBehavior.Editable = False
            Me.MainView.OptionsFind.HighlightFindResults = True
            ' Calling each handler with Nothing copies the check states set in the constructor
            ' into the view; AutoWidthCheck is not replayed, so ColumnAutoWidth keeps its designer
            ' value.
            ToggleSearchControl(Nothing, Nothing)
            ToggleGroupPanel(Nothing, Nothing)
            ToggleAutoFilterRow(Nothing, Nothing)
            ToggleMultiSelectMode(Nothing, Nothing)
            MultiColumnChoose(Nothing, Nothing)
            ToggleFooter(Nothing, Nothing)
            ' With no GridName the columns are best-fitted to content; otherwise
            ' GridHelper.ApplyColumnWidths is given that name.
            If GridName.Length = 0 Then
                Me.MainView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(DataGrid, MainView, Me, GridName, False, False)
            End If
            GridHelper.FixColumns(DataGrid, MainView, FixColumnText)
            ' A footer summary is requested for the "ID" column; the ShowFooter setting from
            ' FooterCheck controls whether the footer is visible.
            GridHelper.AddFooterSummary(MainView, "ID", String.Empty, 3)

        Catch ex As Exception

            ' Closing here and again in Finally lets the timed alert appear without the wait form
            ' covering it.
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so captions are translated even when loading fails.
            TranslationModule.TranslateForm(Me, Manager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Turning the check off also clears AlwaysVisible and AllowFindPanel, so the user cannot
    ''' reopen the panel by other means.
    ''' </summary>
    Private Sub ToggleSearchControl(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles FindPanelCheck.CheckedChanged
        If FindPanelCheck.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False

            MainView.HideFindPanel()
        End If
    End Sub

    Private Sub ToggleGroupPanel(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelCheck.CheckedChanged
        MainView.OptionsView.ShowGroupPanel = GroupPanelCheck.Checked
    End Sub
    Private Sub ToggleAutoFilterRow(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowCheck.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterRowCheck.Checked

    End Sub

    Private Sub BiTb_DataPrint_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewButton.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    Private Sub ExportButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExportButton.ItemClick
        Try
            ' Export only proceeds when the grid's main view is a GridView. Errors are swallowed,
            ' so a failed export leaves no message.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(DataGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            ' The combo's current value, first set to the translated placeholder at load, is
            ' passed through as a string.
            GridHelper.ExportGridView(DataGrid, view, CStr(ComboEditItem.EditValue), False, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub gviewData_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles MainView.CustomDrawRowIndicator
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Only data rows have non-negative handles, so group and special rows keep their default
        ' indicator; for example, handle 0 displays "1".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub ShowCustomization(sender As Object, e As ItemClickEventArgs) Handles GroupsButton.ItemClick
        GridHelper.SetCustomizationVisible(Me.MainView, True)
    End Sub

    Private Sub ShowFilter(sender As Object, e As ItemClickEventArgs) Handles FilterEditorButton.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainView)
    End Sub


    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles CollapseButton.ItemClick
        ' The same helper is used for both buttons, and only the first Boolean differs: False
        ' hides all columns, True shows them.
        GridHelper.SetColumnsVisibility(Me.MainView, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles ExpandButton.ItemClick
        GridHelper.SetColumnsVisibility(Me.MainView, True, False, False)
    End Sub

    ''' <summary>
    ''' The check's caption is swapped between two translated texts so that it reflects the current
    ''' mode: checked selects whole rows, unchecked selects single cells.
    ''' </summary>
    Private Sub ToggleMultiSelectMode(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeCheck.CheckedChanged
        If MultiSelectModeCheck.Checked Then
            Me.MultiSelectModeCheck.Caption = TranslationModule.Translate("過濾器開啟")
            MainView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeCheck.Caption = TranslationModule.Translate("過濾器關閉")
            MainView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiColumnChoose(sender As Object, e As ItemClickEventArgs) Handles MultiSelectCheck.CheckedChanged
        Me.MainView.OptionsSelection.MultiSelect = MultiSelectCheck.Checked
    End Sub

    Private Sub BiTb_DataReload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadButton.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reload always rebinds from the data code, even when the form was opened with a
            ' DataSet or DataTable. Errors are ignored, and the wait form is still closed.
            DataAccess2.BindGridFromCode(Me.DataGrid, MenuText)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ToggleAutoWidth(sender As Object, e As ItemClickEventArgs) Handles AutoWidthCheck.CheckedChanged
        ' This option is not replayed at load, so it only takes effect once the user toggles the
        ' check.
        MainView.OptionsView.ColumnAutoWidth = AutoWidthCheck.Checked
    End Sub

    Private Sub ToggleFooter(sender As Object, e As ItemClickEventArgs) Handles FooterCheck.CheckedChanged
        MainView.OptionsView.ShowFooter = FooterCheck.Checked
    End Sub
End Class
