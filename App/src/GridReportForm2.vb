' A reporting window that runs one stored SQL string into a single DevExpress grid and lets the
' user reshape, print, export, refresh and drill into the result. The constructor only stores the
' query and names and configures menu items and selection. Loading does the work: it checks
' access, binds the data, then replays the check-item handlers so the grid options match the bar
' items. After that, each bar item's handler changes one grid view option. Refresh and
' double-click reuse the stored query and the first column of the focused row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class GridReportForm2
    ''' <summary>
    ''' The query text is bound at load and again on every refresh, so both show the same statement.
    ''' </summary>
    Private _strSql As String
    ''' <summary>
    ''' Passed to the column-width helper at load, keying the saved layout.
    ''' </summary>
    Private _formName As String
    Private _parentName As String

    ''' <summary>
    ''' Every menu flag shares one pattern: a Boolean goes through GridHelper.BoolToIndex and the
    ''' result is cast to BarItemVisibility. The selection settings made here are provisional,
    ''' because Load later reruns the multi-select handlers, which overwrite MultiSelect and
    ''' MultiSelectMode from the check items' Checked state.
    ''' </summary>
    Public Sub New(strSql As String, title As String, Optional width As Integer = 1024, Optional height As Integer = 728, Optional formName As String = "", Optional parentName As String = "", Optional showMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilterRow As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showRowCheckbox As Boolean = True, Optional showMultiSelectMode As Boolean = True, Optional allowMultiSelect As Boolean = True, Optional allowRowSelect As Boolean = True)

        ' Panggil InitializeComponent method
        InitializeComponent()

        Me._strSql = strSql
        Me.Text = title
        Me._formName = formName
        Me._parentName = parentName

        Me.BarSubItem1.Visibility = CType(GridHelper.BoolToIndex(showMenu), BarItemVisibility)
        Me.ShowFilterBarCheckItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        Me.ShowGroupPanelBarCheckItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        Me.ShowAutoFilterRowBarCheckItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilterRow), BarItemVisibility)
        Me.btnFilterEditor.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        Me.AllowMultiSelectBarCheckItem.Visibility = CType(GridHelper.BoolToIndex(showRowCheckbox), BarItemVisibility)
        Me.MultiSelectModeBarCheckItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)

        Me.GridView1.OptionsSelection.MultiSelect = allowMultiSelect

        ' With the defaults, allowRowSelect True selects whole rows, and False lets selection work
        ' on single cells.
        If allowRowSelect Then
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' CShort throws an OverflowException for sizes outside the Short range; for example, a
        ' width of 40000 fails here before the form is shown.
        FormLauncher.RestoreFormBounds(Me, CShort(width), CShort(height))

    End Sub

    Private Sub GridReportForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub GridReportForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The wait form is closed before the message box so the dialog is not hidden behind
            ' it. Close is requested, but the statements that follow still run in this call.
            If MainMenuHelper.IsFeatureAllowed(227, "GridReportForm2") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("No access to menu ID ") & CStr(227) & " - " & AppHelper.AppInfo, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            GridHelper.AddDefaultComboItems(CType(RepoInputCode.Edit, RepositoryItemComboBox))
            RepoInputCode.EditValue = TranslationModule.Translate("Default")

            '==========SET ALLOW ADD EDIT DELETE==========
            DataAccess2.BindGridFromCode(GridControl1, _strSql)
            ' The grid is read-only, so double-click drills into a row instead of opening a cell
            ' editor.
            GridView1.OptionsBehavior.Editable = False
            GridView1.OptionsFind.HighlightFindResults = True
            '=======END SET ALLOW ADD EDIT DELETE==========

            ShowFilterBarCheckItem.Checked = True
            ' The handlers read only their check item's Checked state and never sender or e, so
            ' passing Nothing is enough. The find panel is forced on by the line above, and the
            ' other items keep their designer state.
            ShowFilterBarCheckItem_CheckedChanged(Nothing, Nothing)
            ShowGroupPanelBarCheckItem_CheckedChanged(Nothing, Nothing)
            ShowAutoFilterRowBarCheckItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeBarCheckItem_CheckedChanged(Nothing, Nothing)
            AllowMultiSelectBarCheckItem_CheckedChanged(Nothing, Nothing)
            ' The layout helpers run after binding because they need the columns that binding
            ' creates.
            GridHelper.ApplyColumnWidths(GridControl1, GridView1, Me, _formName, False, False)
            GridHelper.FixColumns(GridControl1, GridView1, _parentName)
        Catch ex As Exception
            ' Any failure in the steps above skips the rest and shows only a timed alert with the
            ' message.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' It sits in Finally so the form's captions are translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    '=========== MANAGE GRID DATA ===========
    Private Sub ShowFilterBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowFilterBarCheckItem.CheckedChanged
        ' Both AllowFindPanel and AlwaysVisible are switched together, so when the panel is on,
        ' the user cannot close it with its own close button.
        If ShowFilterBarCheckItem.Checked Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub
    Private Sub ShowGroupPanelBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowGroupPanelBarCheckItem.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = ShowGroupPanelBarCheckItem.Checked
    End Sub
    Private Sub ShowAutoFilterRowBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowAutoFilterRowBarCheckItem.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRowBarCheckItem.Checked
    End Sub

    Private Sub btnShowPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnShowPreview.ItemClick
        GridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' The combo's current text is passed as the export name or code. Any exception, including one
    ''' from the helper, is caught and gives no message.
    ''' </summary>
    Private Sub btnExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExport.ItemClick
        Try
            Dim view As GridView = _
                    TryCast(GridControl1.MainView, GridView)
            If view Is Nothing Then
                Return
            End If

            GridHelper.ExportGridView(GridControl1, view, CStr(RepoInputCode.EditValue), False, True)
        Catch
        End Try

    End Sub
    Private Sub gridView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Only data rows get a number: handle 0 shows 1 and handle 4 shows 5. Negative handles,
        ' such as group rows, keep their default indicator.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub btnCustomization_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCustomization.ItemClick
        GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub

    Private Sub btnFilterEditor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFilterEditor.ItemClick
        ' Opens the editor on the second column, or on none when the result has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)
    End Sub

    Private Sub btnStandardView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnStandardView.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub
    Private Sub btnPreviewView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPreviewView.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub

    Private Sub MultiSelectModeBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectModeBarCheckItem.CheckedChanged
        ' Checked gives whole-row selection with the caption Multi Select. Unchecked gives cell
        ' selection with the caption Cell Select, so the caption names the current mode.
        If MultiSelectModeBarCheckItem.Checked Then
            MultiSelectModeBarCheckItem.Caption = TranslationModule.Translate("Multi Select")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeBarCheckItem.Caption = TranslationModule.Translate("Cell Select")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub AllowMultiSelectBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AllowMultiSelectBarCheckItem.CheckedChanged
        GridView1.OptionsSelection.MultiSelect = AllowMultiSelectBarCheckItem.Checked
    End Sub

    Private Sub btnRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRefresh.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The handle is a row position, so after rebinding, focus returns to the same
            ' position, which may hold a different record if the data changed. A failure is caught
            ' silently, and the wait form is always closed.
            Dim FocusedRowHandle As Integer = GridView1.FocusedRowHandle
            DataAccess2.BindGridFromCode(GridControl1, _strSql)
            GridView1.FocusedRowHandle = FocusedRowHandle
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ColumnAutoWidthBarCheckItem.CheckedChanged
        ' When checked, columns shrink or stretch to fill the grid's width instead of keeping
        ' their own widths.
        GridView1.OptionsView.ColumnAutoWidth = ColumnAutoWidthBarCheckItem.Checked
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' GetDataRow gives Nothing when the focused row is not a data row, such as a group row,
        ' and nothing opens then.
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then
            Return
        End If
        ' The first column must convert to Integer. A DBNull or text value opens nothing.
        If IsDBNull(dr(0)) OrElse Not IsNumeric(dr(0)) Then Return
        ' The first column's value is the ID passed to the launcher, with this grid and view as
        ' context.
        FormLauncher.OpenGridWindow(Me, CInt(dr(0)), GridControl1, String.Empty, Nothing, False, GridView1)
    End Sub

    Private Sub ShowFooterBarCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowFooterBarCheckItem.CheckedChanged
        GridView1.OptionsView.ShowFooter = ShowFooterBarCheckItem.Checked
    End Sub

    Private Sub GridReportForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 shows the menu ID as an information message. Any other key is ignored here.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("No access to menu ID ") & CStr(227), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
