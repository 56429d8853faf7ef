Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm36

    Dim mListColumnsFixed As List(Of String) = New List(Of String)
    Dim MyListColumnsReadOnly As List(Of String) = New List(Of String)
    Dim MyListColumnsMatched As List(Of String) = New List(Of String)
    Dim mSender As String
    Dim mKeyFind As String
    Dim mID As String
    Dim dbDataSet As DataSet
    Dim dsDataTable As DataTable
    ''' <summary>
    ''' Runs InitializeComponent first because every toolbar item and the GridView touched below are
    ''' created there; then it stores the data sources, column lists and lookup keys for Form_Load
    ''' and sets which toolbar items are visible.
    ''' </summary>
    Sub New(ByVal Sender As String,
            ByVal Title As String,
            Optional formwidth As Integer = 1024,
            Optional formheight As Integer = 728,
            Optional tampilanid As String = "",
            Optional keyfind As String = "",
            Optional visibleView As Boolean = True,
            Optional visibleFind As Boolean = True,
            Optional visibleGroup As Boolean = True,
            Optional visibleFilterRow As Boolean = True,
            Optional visibleFilterEditor As Boolean = True,
            Optional visibleMultiSelect As Boolean = True,
            Optional visibleSelectMode As Boolean = True,
            Optional multiSelection As Boolean = True,
            Optional rowSelection As Boolean = True,
            Optional showFooter As Boolean = True,
            Optional listcolumnsfixed As List(Of String) = Nothing,
            Optional listcolumnssensitive As List(Of String) = Nothing,
            Optional listcolumnsreadonly As List(Of String) = Nothing,
            Optional hasilrefreshfrom As DataSet = Nothing,
            Optional hasilrefreshfromdatatable As DataTable = Nothing)
        InitializeComponent()
        ' mSender is the only input the Reload button uses, and it is also the fallback source on
        ' load when neither a DataSet nor a DataTable is passed.
        mSender = Sender
        Me.Text = Title
        ' An empty tampilanid makes Form_Load best-fit the columns; any other value is passed to
        ' GridHelper.ApplyColumnWidths instead.
        mID = tampilanid
        dbDataSet = hasilrefreshfrom
        dsDataTable = hasilrefreshfromdatatable
        mKeyFind = keyfind
        ' These assignments replace the empty lists created at declaration, so each field can end
        ' up Nothing; Form_Load checks for that and skips the matching column step.
        mListColumnsFixed = listcolumnsfixed
        MyListColumnsMatched = listcolumnssensitive
        MyListColumnsReadOnly = listcolumnsreadonly

        ViewMenu.Visibility = GridHelper.BoolToIndex(visibleView)
        FindPanelCheck.Visibility = GridHelper.BoolToIndex(visibleFind)
        GroupPanelCheck.Visibility = GridHelper.BoolToIndex(visibleGroup)
        FilterRowCheck.Visibility = GridHelper.BoolToIndex(visibleFilterRow)
        FilterEditorButton.Visibility = GridHelper.BoolToIndex(visibleFilterEditor)
        MultiSelectCheck.Visibility = GridHelper.BoolToIndex(visibleMultiSelect)
        MultiSelectModeCheck.Visibility = GridHelper.BoolToIndex(visibleSelectMode)

        ' Form_Load later calls MultiSelectCheck_CheckedChanged and
        ' MultiSelectModeCheck_CheckedChanged, which set these same two options from the toolbar
        ' check states, so after loading the checks decide the final values.
        GridView.OptionsSelection.MultiSelect = multiSelection

        If rowSelection = True Then
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' The view's footer only follows this value once Footer_CheckedChanged runs, which
        ' Form_Load forces by calling it directly.
        FooterCheck.Checked = showFooter
        ' The width and height are passed with the form to RestoreFormBounds; Form_Closed pairs
        ' with this by calling SaveFormBounds.
        FormLauncher.RestoreFormBounds(Me, formwidth, formheight)
    End Sub

#Region "Form Control"
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GridHelper.AddDefaultComboItems(CType(ComboBoxItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            ' The export format combo is filled and given its default here, and
            ' ExportButton_ItemClick reads its EditValue as the format.
            ComboBoxItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))
            ' The grid's source is chosen in a fixed order: a passed DataSet wins, then a passed
            ' DataTable, and only when both are Nothing is the grid bound from mSender. If both
            ' are given, the DataTable is ignored.
            If dbDataSet Is Nothing Then
                If dsDataTable Is Nothing Then
                    DataAccess2.BindGridFromCode(GridControl, mSender)
                Else
                    GridControl.DataSource = dsDataTable
                End If
            Else
                GridControl.DataSource = dbDataSet
            End If

            '' Menampilkan Grid dan Menampilkan Kolom yang fixed
            If mListColumnsFixed IsNot Nothing Then
                ' The fixed list and the sensitive list are passed together, and the sensitive
                ' list may still be Nothing here.
                GridHelper.SetGridColumnCaptions(GridView, mListColumnsFixed, MyListColumnsMatched)
            End If

            If MyListColumnsReadOnly IsNot Nothing Then
                ' The list received as listcolumnsreadonly is handed to RemoveGridColumns.
                GridHelper.RemoveGridColumns(GridView, MyListColumnsReadOnly)
            End If
            GridView.OptionsBehavior.Editable = False '' Menampilkan Grid tidak bisa di ubah
            GridView.OptionsFind.HighlightFindResults = True
            ' The handlers read only their toolbar items and ignore sender and e, so calling them
            ' with Nothing pushes the current check states into the view.
            FindPanelCheck_CheckedChanged(Nothing, Nothing)
            GroupPanelCheck_CheckedChanged(Nothing, Nothing)
            FilterRowCheck_CheckedChanged(Nothing, Nothing)
            MultiSelectModeCheck_CheckedChanged(Nothing, Nothing)
            MultiSelectCheck_CheckedChanged(Nothing, Nothing)
            Footer_CheckedChanged(Nothing, Nothing)
            ' If mID is Nothing rather than empty, reading Length throws, and the Catch below
            ' reports it.
            If mID.Length = 0 Then
                GridView.BestFitColumns()
            Else : GridHelper.ApplyColumnWidths(GridControl, GridView, Me, mID, False, False)
            End If

            ' Four columns are then hidden by name. If a name is absent from the view, the Columns
            ' lookup gives Nothing, setting Visible throws, and the exception goes to the alert
            ' below.
            GridHelper.FixColumns(GridControl, GridView, mKeyFind)
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144118778)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1143849530)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1143333701)).Visible = False
        Catch ex As Exception
            ' The number 10000 is passed as the timing argument, and the exception text is shown
            ' instead of being rethrown, so the form still opens.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally so captions are translated even when binding or column
            ' setup failed part way.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Allowing and always showing the find panel are switched together with the check, so the
    ''' panel can't stay open while find is disallowed.
    ''' </summary>
    Private Sub FindPanelCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelCheck.CheckedChanged
        If FindPanelCheck.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub
#End Region

#Region "Tool Bar Control Click"
    Private Sub GroupPanelCheck_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelCheck.CheckedChanged
        GridView.OptionsView.ShowGroupPanel = GroupPanelCheck.Checked
    End Sub

    Private Sub FilterRowCheck_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterRowCheck.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = FilterRowCheck.Checked
    End Sub

    Private Sub PrintButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintButton.ItemClick
        GridView.ShowPrintPreview()
        ' The log entry combines a lookup string with the text of the grid control's parent and
        ' uses category 10.
        MainMenuHelper.WriteLog(10, CallerVerifier.GetString2(-1143594297) + GridControl.Parent.Text)
    End Sub

    Private Sub ExportButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportButton.ItemClick
        Try
            Dim viewz As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Export only works when the main view is a GridView. ExportGridView shows any export
            ' failure itself.
            If viewz Is Nothing Then Return
            GridHelper.ExportGridView(GridControl, viewz, CStr(ComboBoxItem.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub ToggleButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToggleButton.ItemClick
        GridHelper.SetCustomizationVisible(GridView, True)
    End Sub

    Private Sub GridView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView.CustomDrawRowIndicator
        ' Negative row handles, such as group rows, keep their default indicator. Data row handle
        ' 0 is shown as "1", handle 4 as "5".
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub FilterEditorButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorButton.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub HideColumnsButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles HideColumnsButton.ItemClick
        ' The first flag differs between this call and the Show button's call: False here, True
        ' there.
        GridHelper.SetColumnsVisibility(GridView, False, False, False)
    End Sub
#End Region

    Private Sub ShowColumnsButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowColumnsButton.ItemClick
        GridHelper.SetColumnsVisibility(GridView, True, False, False)
    End Sub

    ''' <summary>
    ''' The caption is switched as well as the mode, so the item's text names the mode currently in
    ''' force.
    ''' </summary>
    Private Sub MultiSelectModeCheck_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeCheck.CheckedChanged
        If MultiSelectModeCheck.Checked = True Then
            MultiSelectModeCheck.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeCheck.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectCheck_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectCheck.CheckedChanged
        GridView.OptionsSelection.MultiSelect = MultiSelectCheck.Checked
    End Sub

    Private Sub ReloadButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadButton.ItemClick
        Try
            ' A reload always binds from mSender, even when the form was opened with a DataSet or
            ' a DataTable, so those sources are replaced.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl, mSender)
        Catch
        Finally
            ' CloseForm sits in Finally so the wait form is dismissed even when binding throws.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Form_Load does not call this handler, so column auto width keeps the view's own setting
    ''' until the check is toggled.
    ''' </summary>
    Private Sub ColumnAutoWidth_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthCheck.CheckedChanged
        GridView.OptionsView.ColumnAutoWidth = AutoWidthCheck.Checked
    End Sub

    ''' <summary>
    ''' This handler runs once from Form_Load and again on every toggle, keeping the footer equal to
    ''' FooterCheck.
    ''' </summary>
    Private Sub Footer_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FooterCheck.CheckedChanged
        GridView.OptionsView.ShowFooter = FooterCheck.Checked
    End Sub
End Class
