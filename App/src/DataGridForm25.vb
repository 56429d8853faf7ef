' Shows one table in a read-only DevExpress grid, with toolbar and menu items that switch grid
' features, export, print, refresh and act on the focused row. The constructor stores the table
' name, id and filter and sets which toolbar items show and how selection works. Load checks
' access, registers the form with ServiceRegistry, binds the data, replays the check-item handlers
' so the grid matches their states, then applies column widths, fixed columns and the saved
' layout. RefreshView rebinds while keeping the find text, filter and focused row. The deactivate
' action and the detail editor both work from the focused row's key value.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns

Public Class DataGridForm25
    ''' <summary>
    ''' Table bound by Load and bound again by every RefreshView.
    ''' </summary>
    Private TabelName As String
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnWidths during Load.
    ''' </summary>
    Private id As String
    ''' <summary>
    ''' Passed to GridHelper.FixColumns during Load.
    ''' </summary>
    Private filt As String
    Private selectedView As DevExpress.XtraGrid.Views.Base.BaseView
    Private selectedColumn As GridColumn

    Public Sub New(ByVal MyTableName As String, ByVal frm As String,
       Optional ByVal Width As Integer = 1024, Optional ByVal Height As Integer = 728, Optional ByVal ID_VALUE As String = "", Optional ByVal FILTER_VALUE As String = "", Optional ByVal tf As Boolean = True, Optional ByVal rf As Boolean = True, Optional ByVal rl As Boolean = True,
       Optional ByVal mnr As Boolean = True, Optional ByVal rc As Boolean = True, Optional ByVal bl As Boolean = True, Optional ByVal br As Boolean = True, Optional ByVal MultiSelect As Boolean = True, Optional ByVal MultiMode As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()
        TabelName = MyTableName
        Me.Text = frm
        id = ID_VALUE
        filt = FILTER_VALUE

        ' Each flag controls only whether one toolbar item is visible, through
        ' GridHelper.BoolToIndex. Check states are set separately.
        BarSubItem3.Visibility = GridHelper.BoolToIndex(tf)
        BarCheckItem1.Visibility = GridHelper.BoolToIndex(rf)
        BarCheckItem10.Visibility = GridHelper.BoolToIndex(rl)
        BarCheckItem8.Visibility = GridHelper.BoolToIndex(mnr)
        BarButtonItem6.Visibility = GridHelper.BoolToIndex(rc)
        BarCheckItem23.Visibility = GridHelper.BoolToIndex(bl)
        BarCheckItem7.Visibility = GridHelper.BoolToIndex(br)

        ' Load reapplies both from these two items, so they are set from the arguments first.
        BarCheckItem23.Checked = MultiSelect
        BarCheckItem7.Checked = MultiMode
        GridView1.OptionsSelection.MultiSelect = MultiSelect

        ' Uses the same mapping as the BarCheckItem7 handler: True gives RowSelect, False gives
        ' CellSelect.
        If MultiMode Then
            GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
        ' Width and Height are 1024 by 728 unless the caller passes other values.
        FormLauncher.RestoreFormBounds(Me, Width, Height)
    End Sub

    ''' <summary>
    ''' Runs on FormClosed, not FormClosing. It saves the window bounds and clears the DataGridForm25 slot, which
    ''' Load filled with this form.
    ''' </summary>
    Private Sub DataGridForm25_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetDataGridForm25(Nothing)
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Feature 159 with action "Aload" gates the form. On refusal the splash is closed
            ' first so the message box is not hidden behind it.
            If MainMenuHelper.IsFeatureAllowed(159, "Aload") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("You do not have Access This Form ") & 159 & " please Contact Administrator Software" & AppHelper.AppInfo, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Registers this form in the DataGridForm25 slot. The FormClosed handler sets the slot back to
            ' Nothing.
            ServiceRegistry.SetDataGridForm25(Me)

            ' The default combo item chosen here is the value later handed to
            ' GridHelper.ExportGridView.
            GridHelper.AddDefaultComboItems(BarEditItem1.Edit)
            BarEditItem1.EditValue = TranslationModule.Translate("CARD NO")
            DataAccess2.BindGridFromCode(GridControl2, TabelName)

            GridView1.OptionsBehavior.Editable = False
            GridView1.OptionsFind.HighlightFindResults = True

            ' Forces the find panel on whatever the rf argument was. rf only decides whether the
            ' item is visible.
            BarCheckItem1.Checked = True

            ' The handlers are called directly because CheckedChanged fires only when a value
            ' changes. A state that already matches its default would otherwise never reach
            ' GridView1.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarCheckItem10_CheckedChanged(Nothing, Nothing)
            BarCheckItem8_CheckedChanged(Nothing, Nothing)

            ' This call and the next apply BarCheckItem7 and BarCheckItem23, which the
            ' constructor sets from the MultiMode and MultiSelect arguments.
            BarCheckItem7_CheckedChanged(Nothing, Nothing)
            BarCheckItem23_CheckedChanged(Nothing, Nothing)

            ' Runs after binding so widths apply to the columns the bound data produced.
            GridHelper.ApplyColumnWidths(GridControl2, GridView1, Me, id, False, False)
            GridHelper.FixColumns(GridControl2, GridView1, filt)

            ' Loaded after the option setup above.
            GridHelper.LoadGridLayoutForForm(Me, GridView1)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on both success and failure, so the form is translated even when loading threw.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
        End Try

    End Sub

    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        ' Allowing, pinning and showing are set together so the panel's state follows the check
        ' item exactly.
        If BarCheckItem1.Checked = True Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem10_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem10.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = BarCheckItem10.Checked
    End Sub

    Private Sub BarCheckItem8_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem8.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = BarCheckItem8.Checked
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' TryCast yields Nothing when MainView is not a GridView, and then nothing is
            ' exported.
            Dim view As GridView = TryCast(GridControl2.MainView, GridView)
            If view Is Nothing Then
                Return
            End If
            GridHelper.ExportGridView(GridControl2, view, BarEditItem1.EditValue, False, True)
        Catch
        End Try
    End Sub

    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator


        Dim view As GridView = CType(sender, GridView)
        ' Row handles of data rows start at 0, so handle 0 shows "1" and handle 41 shows "42".
        ' Negative handles keep their default indicator text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If

    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        ' Opens the editor on the second column, or on none when the view has fewer than two.
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)

    End Sub

    Private Sub BarButtonItem31_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub

    Private Sub BarButtonItem54_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem54.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub

    Private Sub BarCheckItem7_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem7.CheckedChanged
        ' Checked gives whole-row selection and unchecked gives cell selection. The caption is
        ' translated again on every change.
        If BarCheckItem7.Checked = True Then
            BarCheckItem7.Caption = TranslationModule.Translate("Enable Filter")
            GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            BarCheckItem7.Caption = TranslationModule.Translate("Disable Filter")
            GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub BarCheckItem23_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem23.CheckedChanged
        GridView1.OptionsSelection.MultiSelect = BarCheckItem23.Checked
    End Sub

    ''' <summary>
    ''' Handles the BarSubItem2 click. It is also called after the deactivate script succeeds.
    ''' </summary>
    Public Sub RefreshView(sender As Object, e As ItemClickEventArgs) Handles BarSubItem2.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Find text, filter criteria, filter string and focused handle are captured before
            ' rebinding, because the rebind and layout reload can reset them.
            Dim fff As String = GridView1.FindFilterText

            Dim Fillfilter As CriteriaOperator = GridView1.ActiveFilterCriteria
            Dim Fillfilterstr As String = GridView1.ActiveFilterString

            Dim findv As Integer = GridView1.FocusedRowHandle

            DataAccess2.BindGridFromCode(GridControl2, TabelName)
            GridHelper.LoadGridLayoutForForm(Me, GridView1)

            GridView1.FindFilterText = fff

            ' Clearing and then reapplying forces the find filter to run again on the new data.
            GridView1.ApplyFindFilter(Nothing)
            GridView1.ApplyFindFilter(fff)
            GridView1.ActiveFilterCriteria = Fillfilter
            GridView1.ActiveFilterString = Fillfilterstr
            ' Refills the auto-filter row cells from the restored filter.
            GridView1.GuessAutoFilterRowValuesFromFilter()

            ' Restores focus by row handle, not by key. If the data changed, a different record
            ' may get focus.
            GridView1.FocusedRowHandle = findv

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarCheckItem13_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem13.CheckedChanged
        GridView1.OptionsView.ColumnAutoWidth = BarCheckItem13.Checked
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ' GetDataRow returns Nothing when the focused handle is not a data row, such as when the
        ' grid is empty, and the method then does nothing.
        Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If DR Is Nothing Then
            Return
        End If
        ' The key column's value is converted with CInt. A value that cannot convert throws here,
        ' before the editor opens.
        FormLauncher.OpenGridEditor(Me, CInt(DR(CallerVerifier.GetString2(-1144101327))), GridControl2, String.Empty, Nothing, False, Nothing, GridView1, Nothing, Nothing)
    End Sub

    Private Sub BarCheckItem14_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem14.CheckedChanged
        GridView1.OptionsView.ShowFooter = BarCheckItem14.Checked

    End Sub

    Private Sub DisableToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableToolStripMenuItem.Click
        ' Opens the lookup editor with only this form as owner. BarButtonItem55 does the same.
        FormLauncher.OpenLookUpEditor(Me, Nothing, Nothing)
    End Sub

    Private Sub DisableDetailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableDetailToolStripMenuItem.Click
        ' Reuses the double-click path, so it needs a focused data row in the same way.
        GridView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub EnableAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnableAllToolStripMenuItem.Click
        Try
            ' The default button is the second one, No. Only Yes goes on, so No and Cancel both
            ' leave the data unchanged.
            Dim resDlg As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Anda Yakin Akan Menon-Aktifkan Baris Ini ?"), TranslationModule.Translate("Untuk Menon-aktifkan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resDlg = DialogResult.Yes Then
                ' With no data row focused, dr is Nothing. The exception that follows is caught
                ' and shown below, so no script runs.
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

                Dim listSql As New List(Of String)

                ' Builds one statement from a prefix, the focused row's integer key and a closing
                ' "';".
                listSql.Add(CallerVerifier.GetString2(-1142663069) & CInt(dr(CallerVerifier.GetString2(-1144101327))) & "';")

                ' The view is refreshed only when the script runner reports success.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, listSql, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    RefreshView(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub BarButtonItem55_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem55.ItemClick
        FormLauncher.OpenLookUpEditor(Me, Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem56_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem56.ItemClick
        ' Toolbar route to the same detail editor as a double-click on a row.
        GridView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        ' Toolbar route to the same confirm, run script and refresh sequence.
        EnableAllToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' The layout form is owned by this form, so it stays in front of it and closes with it.
        ' Show does not block this form.
        Dim proc As New GridLayoutForm(Me, GridView1)
        Me.AddOwnedForm(proc)
        proc.Show()
    End Sub
End Class
