' Edits customer-keyed records in a DevExpress grid. It loads rows through a query built from the
' table key, lets the user add, edit, validate and delete them, and writes changes back through
' GridHelper.SaveModifiedGridRows. Load fetches the schema first, then builds the query and binds
' the data, applies the column layout into oldc, and only then attaches the lookup editor and
' column settings, so each step finds the columns the one before it produced. Deletions gather in
' Newtemp, which saving and closing check and each reload clears. A toolbar action also reads
' payment gateways from a WooCommerce site and lists them in an owned grid window.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Public NotInheritable Class RecordEditorForm11
    ''' <summary>
    ''' Lookup supplied by the caller, refreshed when this window closes so it reflects edits made
    ''' here.
    ''' </summary>
    Private xtraCaption2 As LookUpEdit
    ''' <summary>
    ''' Serves as the schema key on load and the table key on save, and is also appended into
    ''' PrintingFilters.
    ''' </summary>
    Dim TableKey As String = "[Customer] = "
    Dim ColumnInfo As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sets the length of vals and cw.
    ''' </summary>
    Dim oldc As New List(Of String)
    ''' <summary>
    ''' Column name from s1 (default "Id") used to locate rows when focusing, deleting and saving.
    ''' </summary>
    Dim Sort As String
    ''' <summary>
    ''' From s3; any value other than "-1" makes Load focus the row whose Sort column matches it.
    ''' </summary>
    Dim xtraFindmode As String
    ''' <summary>
    ''' PrintingFilters, Fc and cs are joined into DataQuery by BuildDataQuery; PrintingFilters is
    ''' also passed to the save helper.
    ''' </summary>
    Dim PrintingFilters As String
    Dim DataQuery As String
    Dim Fc As String
    Dim cs As String
    Private vals As New List(Of String)
    Private cw As New List(Of String)
    ''' <summary>
    ''' Collects what the delete actions remove, so closing can detect unsaved deletions; LoadData
    ''' clears it.
    ''' </summary>
    Dim Newtemp As New List(Of String)
    Private LookUpRepository As New RepositoryItemLookUpEdit
    ' The find value that means no row is focused on open: the constructor's default for s3.
    Private Const XtraFindmodeOff As String = "-1"
    ' The messages, table, column and setting names this window uses; their text is not in the
    ' source, so each holds its name.
    Private Const msgSave As String = "msgSave"
    Private Const msgSaveChanges As String = "msgSaveChanges"
    Private Const msgDelete As String = "msgDelete"
    Private Const msgDeleteRecord As String = "msgDeleteRecord"
    Private Const msgRecordNotLoad As String = "msgRecordNotLoad"
    Private Const msgWarning As String = "msgWarning"
    Private Const msgGender As String = "msgGender"
    Private Const usersIdentity As String = "usersIdentity"
    Private Const table_Customers As String = "table_Customers"
    Private Const colDeleted As String = "colDeleted"
    Private Const balance_id_name As String = "balance_id_name"
    Private Const PrintingSrv As String = "PrintingSrv"
    Private Const iniConsumerKey As String = "iniConsumerKey"
    Private Const iniConsumerSecret As String = "iniConsumerSecret"

    ''' <summary>
    ''' b1 and b2 only show or hide the find-panel and auto-filter toggles; the panels themselves
    ''' follow the toggles' Checked state, applied in Load.
    ''' </summary>
    Public Sub New(Optional ByVal s1 As String = "Id",
                   Optional ByVal s2 As String = "",
                   Optional ByVal s3 As String = "-1",
                   Optional ByVal b1 As Boolean = True,
                   Optional ByVal b2 As Boolean = True,
                   Optional ByVal b3 As Boolean = True, Optional cbo As LookUpEdit = Nothing)
        InitializeComponent()
        Sort = s1
        xtraCaption2 = cbo
        xtraFindmode = s3
        If b1 = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If b2 = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Restores no state; it saves the window bounds and refreshes the caller's lookup so a newly
    ''' edited customer appears there.
    ''' </summary>
    Private Sub RecordEditorForm11_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If xtraCaption2 IsNot Nothing Then GridHelper.RefreshLookUpValue(xtraCaption2)
    End Sub
    ''' <summary>
    ''' With nothing pending the window just closes. Yes commits and saves without reloading, No
    ''' closes and drops the edits, and Cancel keeps the window open.
    ''' </summary>
    Private Sub RecordEditorForm11_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not GridHelper.HasPendingChangesOrDeletions(RecordGridView, Newtemp) Then Exit Sub
            Dim otved As Integer = XtraMessageBox.Show(TranslationModule.Translate(msgSaveChanges), TranslationModule.Translate(msgSave), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If otved = DialogResult.Yes Then
                RecordGridView.CloseEditor()
                ' A failed commit, such as a row rejected by ValidateRow, cancels the close so the
                ' user can correct it.
                If RecordGridView.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                ' Changes still pending after the save also keep the window open.
                If GridHelper.HasPendingChangesOrDeletions(RecordGridView, Newtemp) Then e.Cancel = True
            ElseIf otved = DialogResult.Cancel Then
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub
    Private Sub InitLookupItems()
        Try
            RegisterLookupItems()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Must run after the grid has its columns, since it attaches the editor to balance_id_name by
    ''' name; any failure is swallowed and the column keeps its default editor.
    ''' </summary>
    Public Sub RegisterLookupItems()
        Try
            ' The Tag carries the filter string that the binding helper receives on the next line.
            LookUpRepository.Tag = "[Smazat] = 0 and " & DataAccess.FormatLabelText(usersIdentity, String.Empty, False) & " "

            GridHelper.BindRepositoryLookUpFromFile(LookUpRepository, CStr(LookUpRepository.Tag), table_Customers, colDeleted, String.Empty, False, 14)

            RecordGrid.RepositoryItems.Add(LookUpRepository)
            RecordGridView.Columns(balance_id_name).ColumnEdit = LookUpRepository
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, it is called once from Load to hide the deleted-flag column and set widths
    ''' and a tooltip.
    ''' </summary>
    Private Sub CustomerView_ShownEditor(ByVal view As GridView)
        Try
            With RecordGridView
                .Columns(colDeleted).Visible = False
                .Columns(balance_id_name).Width = 250
                .Columns("Gender").Width = 100
                .Columns("Gender").ToolTip = TranslationModule.Translate(msgGender)
            End With
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the filter pieces and reloads at once, so calling it replaces the grid's rows.
    ''' </summary>
    Public Sub BuildDataQuery()
        Try
            PrintingFilters = " and [Customer] = " & TableKey
            Fc = String.Empty
            cs = colDeleted
            DataQuery = DataAccess.JoinNonEmpty(PrintingFilters, Fc, cs)
            LoadData()
        Catch
        End Try
    End Sub
    Private Sub RecordEditorForm11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 650, 440)

            ' Hides the WooCommerce action for the user with id 1.
            If DatabaseHelper.ActiveUser = 1 Then ShowReportItem.Visibility = BarItemVisibility.Never

            ColumnInfo = DataAccess2.GetTableSchema(TableKey)
            ' Without a schema nothing can be laid out or saved, so the window closes; the Finally
            ' block still runs.
            If ColumnInfo.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(msgRecordNotLoad), TranslationModule.Translate(msgWarning), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue(balance_id_name, colDeleted, ColumnInfo)
            GridHelper.SetColumnLayoutValue("Gender", colDeleted, ColumnInfo)

            ' The query and data load come before ApplyColumnLayout so the layout applies to bound
            ' columns.
            BuildDataQuery()

            GridHelper.ApplyColumnLayout(RecordGridView, ColumnInfo, oldc)

            ' vals and cw get one blank entry per laid-out column, matching oldc by position.
            vals = DataAccess.CreateBlankStrings(oldc.Count)
            cw = DataAccess.CreateBlankStrings(oldc.Count)
            RecordGridView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers directly applies their current Checked states at
            ' startup.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            InitLookupItems()
            CustomerView_ShownEditor(RecordGridView)
            RecordGrid.ForceInitialize()

            If xtraFindmode <> XtraFindmodeOff Then GridHelper.FocusRowByValue(RecordGridView, xtraFindmode, Sort)
        Catch ex As Exception
            ' Any other load error shows as an alert with a timeout argument of 10000 instead of
            ' closing the window.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so it happens even after an early exit.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    Private Sub LoadData()
        Try
            Dim modelA3 As DataTable
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloading discards the recorded deletions along with any unsaved grid edits.
            Newtemp.Clear()

            ' Errors are swallowed; the splash still closes in Finally and the grid keeps its
            ' previous data source.
            modelA3 = DataAccess2.FillDataTable(DataQuery, "Data")
            RecordGrid.DataSource = modelA3

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub
    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' The second button, No, is the default, so pressing Enter does not delete.
            If XtraMessageBox.Show(TranslationModule.Translate(msgDeleteRecord), TranslationModule.Translate(msgDelete), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, Newtemp, Sort)
        Catch
        End Try
    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintPreviewButton.ItemClick
        RecordGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Both flags are needed: AllowFindPanel enables the panel and AlwaysVisible keeps it shown
    ''' once opened.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            RecordGridView.OptionsFind.AllowFindPanel = True
            RecordGridView.OptionsFind.AlwaysVisible = True
            RecordGridView.ShowFindPanel()
        Else
            RecordGridView.OptionsFind.AllowFindPanel = False
            RecordGridView.OptionsFind.AlwaysVisible = False
            RecordGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor pushes the active cell's value into the row; UpdateCurrentRow then validates
        ' and commits it, and saving happens only if that succeeds.
        RecordGridView.CloseEditor()
        If RecordGridView.UpdateCurrentRow Then SaveChanges(True)
    End Sub
    ''' <summary>
    ''' e chooses whether a successful save reloads the grid; the close path passes False so the
    ''' window is not refilled before closing.
    ''' </summary>
    Private Sub SaveChanges(ByVal e As Boolean)
        Try
            ' Disabling the button while saving stops a second save from starting; Finally
            ' re-enables it even on error.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordGridView, TableKey, PrintingFilters, Sort, ColumnInfo, oldc, vals, Newtemp, Nothing, Nothing, False) Then
                If e Then LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub RecordGridView_InvalidRowException(ByVal sender As System.Object, ByVal e As InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' Suppresses the grid's own error prompt; the row stays invalid and UpdateCurrentRow
        ' returns False.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    Private Sub RecordGridView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Name and Gender must both be filled before a row is accepted.
            GridHelper.ValidateColumnNotEmpty(view, "Name", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Gender", e, True)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same confirmation and helper as the toolbar delete.
    ''' </summary>
    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(msgDeleteRecord), TranslationModule.Translate(msgDelete), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(RecordGridView, Newtemp, Sort)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        RecordGridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        RecordGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        RecordGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' The button stays disabled and the splash shown across both awaits; Finally resets both once
    ''' the calls finish or fail.
    ''' </summary>
    Private Async Sub ShowReportItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles ShowReportItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ShowReportItem.Enabled = False
            ' Nothing is fetched unless SetFlagAsync(False) returns True.
            If Await WooCommerceSync.SetFlagAsync(False) Then
                Dim useHeaderAuth As Boolean = True
                ' Header authentication is used unless the server setting, compared in lower case,
                ' contains "shop.example".
                If DataAccess.SettingsKey.GetValue(PrintingSrv, String.Empty).ToLower().Contains("shop.example") Then useHeaderAuth = False
                ' The server, key and secret each come from settings, with an empty string when
                ' absent.
                Dim api As New RestAPI(CStr(DataAccess.SettingsKey.GetValue(PrintingSrv, String.Empty)), CStr(DataAccess.SettingsKey.GetValue(iniConsumerKey, String.Empty)), CStr(DataAccess.SettingsKey.GetValue(iniConsumerSecret, String.Empty)), useHeaderAuth)
                Dim wc As New WCObject(api)
                Dim Shp As New List(Of ShippingMethod)
                Shp = Await wc.ShippingMethod.GetAll()
                Dim paym As New List(Of PaymentGateway)
                paym = Await wc.PaymentGateway.GetAll()
                ' Only the payment gateways go into the table shown below.
                Dim t As DataTable = WooCommerceSync.BuildProductTable(paym)
                Dim oas As New GridForm6(t, "3", 500, 500, "Product_ID", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
                ' Owning the new window ties it to this one, so it closes and minimizes together
                ' with it.
                AddOwnedForm(oas)
                oas.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ShowReportItem.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub AddRowItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        Try
            RecordGridView.AddNewRow()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' F5 adds, F6 saves and F7 deletes, each through the toolbar handler, so they share its
    ''' prompts and checks.
    ''' </summary>
    Private Sub RecordEditorForm11_KeyDown(ByVal sender As System.Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
End Class
