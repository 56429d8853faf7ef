' Edits the barang_group table in a grid. On load the form reads the table schema, queries and
' fills the grid, attaches a search lookup to GroupName, and can focus a row by key value. Edits
' stay in the grid, and the keys of deleted rows collect in DeletedKeys, until a save passes both
' to GridHelper.SaveModifiedGridRows. Closing asks what to do when changes or deletions are
' pending. After the form closes, the LookUpEdit given by the opener, if any, is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordEditorForm17

    ''' <summary>
    ''' Optional editor handed in by the opener; FormClosed refreshes it only when it is not
    ''' Nothing.
    ''' </summary>
    Dim LookupRef As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' One table name serves as the schema source, the query source and the save target.
    ''' </summary>
    Dim TabelUtama As String = "barang_group"
    ''' <summary>
    ''' Filled in Load by GetTableSchema; if its Fields are Nothing the form closes at once. Column
    ''' layout and saving both read it.
    ''' </summary>
    Dim Apps As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes FieldEditable and FieldRequired, so it must be
    ''' filled before they are built.
    ''' </summary>
    Dim FieldColumn As New List(Of String)
    ''' <summary>
    ''' Column used to identify rows when deleting, saving and focusing.
    ''' </summary>
    Dim KeyFieldName As String
    ''' <summary>
    ''' "-1" means no row is to be focused after loading.
    ''' </summary>
    Dim KeyFieldRevisi As String
    Dim QuerySumber As String
    Dim QuerySelect As String
    Dim QueryFilter As String
    Dim QueryOrder As String
    Dim FieldEditable As New List(Of String)
    Dim FieldRequired As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted but not yet saved. Every reload clears this list, so deletions not
    ''' saved before a refresh are no longer passed to the save.
    ''' </summary>
    Dim DeletedKeys As New List(Of String)
    ''' <summary>
    ''' Its Tag holds the query text the lookup is bound from.
    ''' </summary>
    Dim SearchLookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' _ReadOnly decides whether the find-panel toggle is shown, and _AllowEdit decides whether the
    ''' auto-filter toggle is shown.
    ''' </summary>
    Sub New(Optional ByVal _KeyFieldName As String = "Id",
            Optional ByVal _KeyFieldValue As String = "",
            Optional ByVal _KeyFieldRevisi As String = "-1",
            Optional ByVal _ReadOnly As Boolean = True,
            Optional ByVal _AllowEdit As Boolean = True,
            Optional ByVal _AllowDel As Boolean = True,
            Optional ByVal _LookUpRef As DevExpress.XtraEditors.LookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        KeyFieldName = _KeyFieldName
        LookupRef = _LookUpRef
        KeyFieldRevisi = _KeyFieldRevisi

        If _ReadOnly = True Then
            FindPanelCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If _AllowEdit = True Then
            AutoFilterRowCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterRowCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordEditorForm17_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stores the window bounds so that RestoreFormBounds in Load can reuse them next time.
        Call FormLauncher.SaveFormBounds(Me)
        If LookupRef IsNot Nothing Then Call GridHelper.RefreshLookUpValue(LookupRef)
    End Sub

    ''' <summary>
    ''' Yes commits the open cell and the current row, then saves. No closes without saving, and
    ''' Cancel keeps the form open. Any exception is swallowed, so the close goes ahead.
    ''' </summary>
    Private Sub RecordEditorForm17_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(DataView, DeletedKeys) Then
                Dim Result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah ingin menyimpan perubahan data?"), TranslationModule.Translate("Simpan perubahan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Result = DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' If the current row fails validation, the close is cancelled and nothing is
                    ' saved. False skips the reload, because the form is closing.
                    If DataView.UpdateCurrentRow Then Call ItemEdit(False) Else e.Cancel = True
                    ' If anything is still pending after the save attempt, the form stays open so
                    ' those changes are not lost.
                    If GridHelper.HasPendingChangesOrDeletions(DataView, DeletedKeys) Then e.Cancel = True
                ElseIf Result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub InitLookup()
        Try
            Call ConfigureLookup()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The lookup query is qualified with the database named by MainMenuHelper.EditionName and
    ''' filtered by the fragment from FormatLabelText. Id is the stored value and GroupName the
    ''' displayed text. The repository is registered with the grid before it is assigned to the
    ''' column.
    ''' </summary>
    Public Sub ConfigureLookup()
        Try
            SearchLookUpRepository.Tag = "select Id, GroupName from " & MainMenuHelper.EditionName & ".dbo.barang_group" & DataAccess.FormatLabelText("GroupName", "Status", False) & " order by GroupName"
            Call GridHelper.BindSearchLookUpFromQuery(SearchLookUpRepository, SearchLookUpRepository.View, CStr(SearchLookUpRepository.Tag), "Id", "GroupName", String.Empty, True)
            DataGrid.RepositoryItems.Add(SearchLookUpRepository)
            DataView.Columns("GroupName").ColumnEdit = SearchLookUpRepository
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each column is looked up by name. A missing column throws, the exception is swallowed, and
    ''' the remaining styling steps are skipped.
    ''' </summary>
    Private Sub SetColumnStyle(ByVal View As GridView)
        Try
            DataView.Columns("Id").Visible = False
            DataView.Columns("GroupName").Width = 250
            DataView.Columns("SupplierGroupRef").Width = 100
            DataView.Columns("SupplierGroupRef").ToolTip = "Supplier Group Ref"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' QuerySumber is kept apart from QuerySelect because the save routine receives it. The empty
    ''' filter applies no row restriction, and rows are ordered by Id.
    ''' </summary>
    Public Sub PrepareDataQuery()
        Try
            QuerySumber = "select * from " & TabelUtama
            QueryFilter = String.Empty
            QueryOrder = "Id"
            QuerySelect = DataAccess.JoinNonEmpty(QuerySumber, QueryFilter, QueryOrder)
            Call GetDataSelect_TabelBiasa()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The schema must exist before layout values are set, and the grid must be
    ''' filled before ApplyColumnLayout reads its columns. The lookup and column styles need those
    ''' columns, and ForceInitialize must run before a row can be focused. Finally runs the
    ''' translation even after the early Exit Sub.
    ''' </summary>
    Private Sub RecordEditorForm17_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call FormLauncher.RestoreFormBounds(Me, 650, 440)
            Apps = DataAccess2.GetTableSchema(TabelUtama)

            If Apps.Fields Is Nothing Then
                Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Data Tidak Ditemukan"), TranslationModule.Translate("Attention"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            Call GridHelper.SetColumnLayoutValue("GroupName", "Group Name", Apps)
            Call GridHelper.SetColumnLayoutValue("SupplierGroupRef", "Supplier Group Ref", Apps)

            Call PrepareDataQuery()

            Call GridHelper.ApplyColumnLayout(DataView, Apps, FieldColumn)
            ' One blank entry per grid column, matching FieldColumn index by index.
            FieldEditable = DataAccess.CreateBlankStrings(FieldColumn.Count)
            FieldRequired = DataAccess.CreateBlankStrings(FieldColumn.Count)

            DataView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly to apply the toggles' initial checked states;
            ' neither handler reads its arguments.
            Call FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            Call AutoFilterRowCheckItem_CheckedChanged(Nothing, Nothing)

            Call InitLookup()
            Call SetColumnStyle(DataView)

            DataGrid.ForceInitialize()

            ' Focuses the row whose KeyFieldName value equals the revision value passed to the
            ' constructor.
            If KeyFieldRevisi <> "-1" Then Call GridHelper.FocusRowByValue(DataView, KeyFieldRevisi, KeyFieldName)

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Deleted keys are cleared because the reload replaces every row. If the fill fails, the
    ''' exception is swallowed and the old DataSource stays. Finally closes the splash in both
    ''' cases.
    ''' </summary>
    Private Sub GetDataSelect_TabelBiasa()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DeletedKeys.Clear()
            Dim Tabel As DataTable = DataAccess2.FillDataTable(QuerySelect, "Getting data")
            DataGrid.DataSource = Tabel
        Catch ex As Exception

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshButton.ItemClick
        Call GetDataSelect_TabelBiasa()
    End Sub

    Private Sub DeleteButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteButton.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah anda yakin ingin menghapus data ini ?"), TranslationModule.Translate("Apakah anda yakin?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The selected rows' keys go into DeletedKeys and the table changes only on the
                ' next save. No and Cancel both leave the rows untouched.
                Call GridHelper.CollectAndDeleteSelectedRows(DataView, DeletedKeys, KeyFieldName)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Print and print preview both open the preview, and printing is started from there.
    ''' </summary>
    Private Sub PrintButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintButton.ItemClick, PrintPreviewButton.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are set together, so the panel stays shown or hidden as the
    ''' toggle says.
    ''' </summary>
    Private Sub FindPanelCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterRowCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowCheckItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterRowCheckItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the open cell's value into the row. UpdateCurrentRow runs ValidateRow, so
    ''' an invalid row blocks the save. True reloads the grid after a successful save.
    ''' </summary>
    Private Sub SaveButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveButton.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then Call ItemEdit(True)
    End Sub

    ''' <summary>
    ''' The Save button is disabled while saving and re-enabled in Finally, even on failure. The
    ''' grid reloads only when the save reports success and NewLoad is set.
    ''' </summary>
    Private Sub ItemEdit(Optional ByVal NewLoad As Boolean = False)

        Try

            SaveButton.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, TabelUtama, QuerySumber, KeyFieldName, Apps, FieldColumn, FieldEditable, DeletedKeys, Nothing, Nothing, False) Then
                If NewLoad Then
                    Call GetDataSelect_TabelBiasa()
                End If
            End If

        Catch ex As Exception

        Finally
            SaveButton.Enabled = True
        End Try

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's default message for rows that fail ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Group name and supplier group reference must both be filled before a row is accepted.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim GV As GridView = CType(sender, GridView)

            Call GridHelper.ValidateColumnNotEmpty(GV, "GroupName", e, True)
            Call GridHelper.ValidateColumnNotEmpty(GV, "SupplierGroupRef", e, True)

        Catch ex As Exception


        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown


        ' The Delete key uses the same confirmation and deletion path as the Delete button.
        If e.KeyCode = Keys.Delete Then

            If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Apakah anda yakin ingin menghapus data ini ?"), TranslationModule.Translate("Apakah anda yakin?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then

                Call GridHelper.CollectAndDeleteSelectedRows(DataView, DeletedKeys, KeyFieldName)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        Call SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Call DeleteButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddRowButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowButton.ItemClick
        Try
            DataView.AddNewRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' If an owned window registered under "SupplierGroupRef" is already open it is reused;
    ''' otherwise a new grid over barang_group_supplier_ref opens. Because it is owned by this form,
    ''' it closes when this form closes.
    ''' </summary>
    Private Sub OpenWindowButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenWindowButton.ItemClick
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "SupplierGroupRef") Then
                Dim Q As String = "select * from barang_group_supplier_ref" & DatabaseHelper.LineSeparator & "order by SupplierGroupRef"
                Dim Frm As New DataGridForm27(Q, "Supplier Group Ref", 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(Frm)
                Frm.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the toolbar.
    ''' </summary>
    Private Sub RecordEditorForm17_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Call AddRowButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Call SaveButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Call DeleteButton_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The popup columns are rebuilt each time the GroupName editor opens. The first column, Id in
    ''' the lookup query, is hidden, and the popup is resized to fit the remaining column.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim GV As GridView = CType(sender, GridView)
            If GV.FocusedColumn.FieldName = "GroupName" AndAlso TypeOf GV.ActiveEditor Is SearchLookUpEdit Then
                Dim Editor As SearchLookUpEdit = CType(GV.ActiveEditor, SearchLookUpEdit)
                Editor.Properties.PopulateViewColumns()
                Editor.Properties.View.Columns(0).Visible = False
                Editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                Editor.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
