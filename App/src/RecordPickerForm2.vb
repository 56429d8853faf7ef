' Shows the records of one transaction master in a read-only grid and lets the user pick one row,
' which is copied into the entry screen returned by ServiceRegistry.GetEntryEditorForm3. The
' constructor builds the Where filter from the master number and stores the form mode. Load binds
' the grid with that filter and makes the find, group and auto-filter panels match their bar check
' items. Enter, double-click and the select menu and bar items all commit any editor, run
' EditBarButton_Click and then close the form, while Escape and the close items only close it.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Public Class RecordPickerForm2


    Public Sub New(ByVal TranM As Integer, Optional ByVal PgWidth As Integer = 1024, Optional ByVal PgHeight As Integer = 728, Optional ByVal rptTitle As String = "", Optional ByVal ShowView As Boolean = True, Optional ByVal ShowEdit As Boolean = True, Optional ByVal ShowClose As Boolean = True, Optional ByVal PnlButton As SimpleButton = Nothing, Optional ByVal rowId As String = "Id", Optional ByVal formmode As Integer = 0)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TranMaster = TranM
        ' Compares the column named by the tranm resource with the master number as a quoted
        ' string, so TranM 42 gives " Where <column>='42'". Load and Reload both bind with this
        ' same text.
        FilterText1 = " Where " & My.Resources.hsRes.tranm.ToString & "='" & TranMaster.ToString & "'"
        Me.rptTitle = rptTitle
        pnlbutton1 = PnlButton
        xRowId = rowId
        xFormMode = formmode
        ' Each flag drives a different bar item than its name suggests: ShowView sets the find
        ' panel item, ShowEdit the group panel item and ShowClose the auto-filter item.
        FindPanelItem.Visibility = GridHelper.BoolToIndex(ShowView)
        GroupPanelItem.Visibility = GridHelper.BoolToIndex(ShowEdit)
        AutoFilterItem.Visibility = GridHelper.BoolToIndex(ShowClose)

        ' Single row selection keeps the highlighted row in step with the focused row that
        ' EditBarButton_Click reads.
        DataView.OptionsSelection.MultiSelect = False
        DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
    End Sub
    ''' <summary>
    ''' Built once in the constructor and reused unchanged by every rebind.
    ''' </summary>
    Private FilterText1 As String
    Private xControlName As String
    Private rptTitle As String
    Private pnlbutton1 As SimpleButton
    Private xRowId As String
    ''' <summary>
    ''' Chooses which set of entry-screen controls EditBarButton_Click fills, and is passed on to
    ''' SetChoiceValue.
    ''' </summary>
    Private xFormMode As Integer = 0
    Private TranMaster As Integer
    Private Sub TransactionsHistory_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stores the current bounds so RestoreFormBounds can reapply them on the next Load.
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub TransactionsHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The wait cursor is set on the application host window and is reset in Finally, even
            ' when binding throws.
            AppHost.AppHost.AppHost().Cursor = Cursors.WaitCursor
            FormLauncher.RestoreFormBounds(Me, 835, 540)
            DataAccess2.BindGridFromCode(DataGrid, FilterText1)
            DataView.OptionsBehavior.Editable = False
            DataView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True
            ' Calling the handlers directly makes the view match each item's Checked state without
            ' relying on the assignment raising an event. GroupPanelItem is not set here, so its
            ' current state is applied as it stands.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)

            BarCheckItem7_CheckedChanged(Nothing, Nothing)

            AutoFilterItem.Checked = True
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            DataView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect


            xControlName = My.Resources.hsRes.Status
            ' Column widths are looked up under the Status resource name for this form.
            GridHelper.ApplyColumnWidths(DataGrid, DataView, Me, xControlName, False, False)

            DataGrid.ForceInitialize()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the bar captions are translated even if binding
            ' failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            AppHost.AppHost.AppHost().Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        Try
            ' While the item is checked, AlwaysVisible keeps the panel open. Clearing both options
            ' when it is unchecked removes the panel and stops it from being reopened.
            If FindPanelItem.Checked = True Then
                DataView.OptionsFind.AllowFindPanel = True
                DataView.OptionsFind.AlwaysVisible = True
                DataView.ShowFindPanel()
            Else
                DataView.OptionsFind.AllowFindPanel = False
                DataView.OptionsFind.AlwaysVisible = False
                DataView.HideFindPanel()
            End If
        Catch

        End Try
    End Sub
    Private Sub BarCheckItem7_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        DataView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub BarCheckItem2_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub BarCheckItem4_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Try
            DataView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
        Catch
        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' The wait form covers the rebind. CloseForm sits in Finally, so the overlay is
            ' removed even when binding fails, and that error is swallowed.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, FilterText1)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause. It is the shared pick routine reached from Enter,
    ''' SelectMenuItem and SelectItem.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Ends any active cell editor before the focused row's values are read.
            DataView.CloseEditor()
            EditBarButton_Click()
        Catch ex As Exception

        Finally
            ' The close is in Finally, so the picker closes even when the copy or SetChoiceValue
            ' throws.
            If Me IsNot DBNull.Value Then Me.Close()
        End Try
    End Sub
    Private Sub KeyPressHandler(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles DataGrid.KeyPress
        Try
            ' Only Enter and Escape are acted on. Every other key press goes to the grid
            ' unchanged.
            If e.KeyChar = ChrW(Keys.Enter) Then
                BarButtonItem2_ItemClick(Nothing, Nothing)
            ElseIf e.KeyChar = ChrW(Keys.Escape) Then
                Me.Close()
            End If
        Catch
        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()

    End Sub
    Private Sub EditToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectMenuItem.Click
        BarButtonItem2_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectItem.ItemClick
        BarButtonItem2_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Repeats the same steps as BarButtonItem2_ItemClick, so a double-click picks the focused row
    ''' and closes the form.
    ''' </summary>
    Private Sub GridControlMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid.DoubleClick
        Try
            DataView.CloseEditor()
            EditBarButton_Click()
        Catch ex As Exception

        Finally
            If Me IsNot DBNull.Value Then Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused row into the entry screen from GetEntryEditorForm3. Mode 1, 2 and 3 each fill their
    ''' own set of fields; any other mode copies nothing.
    ''' </summary>
    Private Sub EditBarButton_Click()
        Try
            Try
                ' Each mode reads the same four columns. MEMBERSHIPNO goes into a control's Tag,
                ' and AccountNo, Customer and ValueDate go into Text, but each mode writes to
                ' different controls. Null cells become empty strings through ToStringOrEmpty.
                If xFormMode = 1 Then
                    ServiceRegistry.GetEntryEditorForm3().QuantityTextBox.Tag = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.MEMBERSHIPNO.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().PriceTextBox.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.AccountNo.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().TaxTextBox.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.Customer.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().TotalTextBox.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.ValueDate.ToString)))

                ElseIf xFormMode = 2 Then
                    ServiceRegistry.GetEntryEditorForm3().ContactEdit.Tag = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.MEMBERSHIPNO.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().CategoryEdit.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.AccountNo.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().OwnerEdit.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.Customer.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().EndDateEdit.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.ValueDate.ToString)))

                ElseIf xFormMode = 3 Then
                    ServiceRegistry.GetEntryEditorForm3().DiscountEdit.Tag = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.MEMBERSHIPNO.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().ShippingEdit.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.AccountNo.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().PriceEdit.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.Customer.ToString)))
                    ServiceRegistry.GetEntryEditorForm3().QuantityEdit.Text = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.ValueDate.ToString)))

                End If
            Catch ex As Exception
                ' Shows the error and continues, so the Finally block below still runs.
                GridHelper.ShowTimedAlert("Error :" & ex.Message.ToString, 10000)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error :" & ex.Message.ToString, 10000)
        Finally
            ' This runs even when xFormMode matches none of the branches or the copy failed, so
            ' SetChoiceValue is always called. CInt throws if the focused row has no membership
            ' value; that exception reaches the caller, which swallows it and still closes the
            ' form.
            ServiceRegistry.GetEntryEditorForm3().SetChoiceValue(xFormMode, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(My.Resources.hsRes.MEMBERSHIPNO.ToString))))
        End Try

    End Sub
    Private Sub BarButtonItem15_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DetailItem.ItemClick
        Try
            ' Opens a new VirtualKeyboardForm only when ActivateOwnedForm returns False for the
            ' TransHistoryView name. It is added as an owned form of this picker and receives this
            ' grid view.
            If FormLauncher.ActivateOwnedForm(Me, My.Resources.hsRes.TransHistoryView) = False Then
                Dim acf As New VirtualKeyboardForm(Nothing, String.Empty, False, DataView, False, True, False, 0, False, Nothing)
                AddOwnedForm(acf)
                acf.Show()

            End If
        Catch
        End Try
    End Sub
    Private Sub BarButtonItem20_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearFindItem.ItemClick
        Try
            ' An empty find string clears the current find filter and shows all bound rows again.
            DataView.ApplyFindFilter(String.Empty)
        Catch
        End Try
    End Sub
    Private Sub BarButtonItem14_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PreviousRowItem.ItemClick
        BacKClick()
    End Sub
    Private Sub BarButtonItem13_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NextRowItem.ItemClick
        NextClick()
    End Sub
    Private Sub BacKClick()
        Try
            ' Row handles of data rows start at 0, so focus stops at the first row. With handle 0
            ' nothing changes, and with handle 3 focus moves to 2.
            If DataView.FocusedRowHandle > 0 Then
                DataView.FocusedRowHandle -= 1
                ' Clearing before SelectRow leaves exactly one selected row, the new focused one.
                DataView.ClearSelection()
                DataView.SelectRow(DataView.FocusedRowHandle)
                ' Returns keyboard focus to the grid so the Enter and Escape handling in
                ' KeyPressHandler keeps working after a toolbar click.
                DataGrid.Select()

            End If
        Catch
        End Try
    End Sub
    Private Sub NextClick()
        Try
            ' The last data row's handle is DataRowCount - 1. With 5 rows, handle 4 is the end and
            ' focus stays there, while handle 2 moves to 3.
            If DataView.FocusedRowHandle < DataView.DataRowCount - 1 Then
                DataView.FocusedRowHandle += 1
                DataView.ClearSelection()
                DataView.SelectRow(DataView.FocusedRowHandle)
                DataGrid.Select()

            End If
        Catch
        End Try
    End Sub
End Class
