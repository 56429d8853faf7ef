' Shows the rows of one table in an editable grid where the user can add, delete and save rows,
' and it stops the form closing on unsaved work unless the user agrees. Load checks feature
' access, fetches the column schema keyed by MenuId, builds the query, fills the grid through
' ProsesData, then applies the column layout and focuses the row passed to the constructor. The
' delete handlers collect deletions into clProsesData, SaveData writes them, and ProsesData clears
' the list after binding fresh rows. A successful save sets apakahData, which makes the close
' handler refresh the caller's lookup.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordListForm9

    Private luGroup As LookUpEdit
    ''' <summary>
    ''' MenuId serves both as the key for the schema lookup in Load and as the table name in the max
    ''' query run on close.
    ''' </summary>
    Private MenuId As String = "-1144339634"
    Private solbetorSetData As ProcessingState.ColumnLists = Nothing
    Private clValueNew As New List(Of String)
    Private tmpTabel As String
    Private kolomValue As String
    Private KolomID As String
    Private FilterID As String
    Private TabelInduk As String
    Private strQuery As String
    Private ValueFields As String
    Private valueCode As String
    Private clRowInduk As New List(Of String)
    Private clRowIndukPK As New List(Of String)
    Private clProsesData As New List(Of String)
    Private clValuefilter As New List(Of String)
    Private clKolomfilter As New List(Of String)
    Dim luMaterialGrup As New RepositoryItemLookUpEdit
    Dim luEnergiGrup As New RepositoryItemLookUpEdit
    Dim luSatuanGrup As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' xy is the row count captured right after the first load; on close, a larger count shows that
    ''' rows were added in this session.
    ''' </summary>
    Private xy As Integer = 0
    ''' <summary>
    ''' apakahData is set only when a save succeeds, so the close handler touches the caller's
    ''' lookup only after data really changed.
    ''' </summary>
    Private apakahData As Boolean = False
    ''' <summary>
    ''' Cancel is set when access is denied, so FormClosing closes without asking about unsaved
    ''' changes.
    ''' </summary>
    Private Cancel As Boolean = False

    ''' <summary>
    ''' KolomPK names the key column used to focus a row, delete rows and find the newest key on
    ''' close. A KeyValue of "filter" disables the initial focus. RowBaru and RowDelete only toggle
    ''' the toolbar buttons.
    ''' </summary>
    Public Sub New(Optional KolomPK As String = "Id", Optional Formtext As String = "", Optional KeyValue As String = "-1", Optional RowBaru As Boolean = True, Optional RowDelete As Boolean = True, Optional RowCopy As Boolean = True, Optional iuGroup As LookUpEdit = Nothing)
        InitializeComponent()
        kolomValue = KolomPK
        If Formtext.Length > 0 Then
            Me.Text = Formtext
        End If

        luGroup = iuGroup
        FilterID = KeyValue
        If RowBaru Then
            AddItem.Visibility = BarItemVisibility.Always
        Else
            AddItem.Visibility = BarItemVisibility.Never
        End If

        If RowDelete Then
            DeleteItem.Visibility = BarItemVisibility.Always
        Else
            DeleteItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs only after at least one successful save and only when a lookup was passed in. If the
    ''' lookup's value no longer validates and the grid grew since load, the lookup is set to the
    ''' largest key in the MenuId table, so the row just added gets selected.
    ''' </summary>
    Private Sub RecordListForm9_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        FormLauncher.SaveFormBounds(Me)

        If apakahData = True Then
            If luGroup IsNot Nothing Then
                GridHelper.RefreshLookUpValue(luGroup)
                If GridHelper.ValidateLookUpEdit(luGroup, String.Empty, False, False) = False And GridView.DataRowCount > xy Then
                    luGroup.EditValue = DataAccess2.ExecuteScalarInt("select max(" & kolomValue & ") from " & MenuId)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Yes commits the open editor and saves without reloading. If the row is invalid, or changes
    ''' remain after the save, the close is cancelled. No closes and discards the changes. Cancel
    ''' keeps the form open. Any exception is swallowed, so the close then proceeds.
    ''' </summary>
    Private Sub RecordListForm9_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            If Cancel Then Exit Sub

            If GridHelper.HasPendingChangesOrDeletions(GridView, clProsesData) Then
                Dim hasil As Integer = XtraMessageBox.Show(TranslationModule.Translate("Isi input value1 sebelum menutup form, atau keluar?"), TranslationModule.Translate("Input Data"),
                      MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If hasil = Windows.Forms.DialogResult.Yes Then
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow() = True Then
                        SaveData(False)
                        ' A save that does not complete keeps the form open with the changes.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, clProsesData) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf hasil = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Works on the GridView field. The Try hides the error raised when one of these columns is
    ''' missing from the result.
    ''' </summary>
    Private Sub FormatColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Id").Visible = False
            GridView.Columns("Name").Width = 130
            GridView.Columns("Idmc").Width = 100
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: the schema and captions come before the data, the layout comes after the
    ''' grid is filled, and the blank lists are sized from clValueNew only after ApplyColumnLayout
    ''' has populated it.
    ''' </summary>
    Private Sub RecordListForm9_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            If Not MainMenuHelper.IsFeatureAllowed(35, "Master Data List") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("You have no access to menu ") & CStr(35) & ", " & AppHelper.AppInfo, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cancel = True
                Me.Close()
            End If

            ' Restores the size and position saved by FormClosed, and passes two size values for
            ' when nothing has been saved yet.
            FormLauncher.RestoreFormBounds(Me, 350, 600)
            solbetorSetData = DataAccess2.GetTableSchema(MenuId)
            ' Without schema fields no columns can be laid out or saved, so the form closes at
            ' once.
            If solbetorSetData.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Form Setting Data not found"), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("Name", "Master Data", solbetorSetData)
            GridHelper.SetColumnLayoutValue("Idmc", "ID", solbetorSetData)

            TabelInduk = "Person_backup"
            ValueFields = String.Empty
            valueCode = "Id"

            ' ValueFields is empty, so JoinNonEmpty uses only the table name and the key column to
            ' form the query.
            strQuery = DataAccess.JoinNonEmpty(TabelInduk, ValueFields, valueCode)

            Call ProsesData()

            xy = GridView.DataRowCount
            GridHelper.ApplyColumnLayout(GridView, solbetorSetData, clValueNew)
            ' Both lists get one blank entry per value column, which keeps them index-aligned with
            ' clValueNew when SaveModifiedGridRows receives them.
            clRowInduk = DataAccess.CreateBlankStrings(clValueNew.Count)
            clRowIndukPK = DataAccess.CreateBlankStrings(clValueNew.Count)

            GridView.OptionsView.ColumnAutoWidth = True
            ' Passing Nothing syncs the find panel and auto-filter row with the checked state of
            ' their toggles without a user click.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            FormatColumns(GridView)
            DataGrid.ForceInitialize()

            ' "filter" is the sentinel that leaves the focus on the first row.
            If FilterID <> "filter" Then
                GridHelper.FocusRowByValue(GridView, FilterID, kolomValue)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the grid from strQuery behind a wait form. The Finally closes the wait form even on
    ''' the early exit below.
    ''' </summary>
    Private Sub ProsesData()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim table As DataTable = DataAccess2.FillDataTable(strQuery, "Person_backup")
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            DataGrid.DataSource = table

            ' Pending deletions refer to the rows just replaced, so they are dropped only once new
            ' data is bound.
            clProsesData.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' The focused handle is a row position, not a key. After the reload the same position is
    ''' focused, which may be a different record if rows moved or were removed.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick

        Try
            Dim key_id As Integer = GridView.FocusedRowHandle
            ProsesData()
            GridView.FocusedRowHandle = key_id
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Only Yes goes on; No and Cancel both abort. The selected rows are gathered into clProsesData
    ''' by key, and SaveData then writes them.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try

            Dim hasil As Integer = XtraMessageBox.Show(TranslationModule.Translate("Semua Data akan terhapus, Lanjutkan?"), TranslationModule.Translate("Sistem Informasi"),
                  MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If hasil <> Windows.Forms.DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(GridView, clProsesData, kolomValue)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Both print commands open the preview, and printing starts from there.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    ''' <summary>
    ''' CloseEditor pushes the cell being edited into the row, and UpdateCurrentRow runs
    ''' ValidateRow. An invalid row leaves nothing saved and the focus stays on it.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() = True Then
            SaveData(True)
        End If

    End Sub

    ''' <summary>
    ''' reload is True from the Save button so the grid shows the stored state, and False from
    ''' FormClosing because the form is going away. The Save button is disabled during the write so
    ''' it cannot start again, and Finally turns it back on whatever happens.
    ''' </summary>
    Private Sub SaveData(reload As Boolean)

        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, MenuId, TabelInduk, kolomValue, solbetorSetData, clValueNew, clRowInduk, clProsesData, Nothing, Nothing, False) Then
                apakahData = True
                If reload Then ReloadItem_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog. The invalid row still blocks leaving it,
    ''' and ValidateColumnNotEmpty supplies the feedback.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Name is the one required column. An empty Name marks the row invalid, so it cannot
            ' be committed or saved.
            GridHelper.ValidateColumnNotEmpty(View, "Name", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key follows the same confirm-then-collect path as DeleteItem_ItemClick.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            Dim hasil As Integer = XtraMessageBox.Show(TranslationModule.Translate("Semua Data akan terhapus, Lanjutkan?"), TranslationModule.Translate("Sistem Informasi"),
                 MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If hasil <> Windows.Forms.DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(GridView, clProsesData, kolomValue)
        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As System.EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As System.EventArgs) Handles SelectAllMenuItem.Click

        GridView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click

        GridView.ClearSelection()

    End Sub

    ''' <summary>
    ''' An Integer column Tag acts as the maximum text length for that column's editor. Math.Abs
    ''' lets a negative tag work too: a Tag of -50 gives MaxLength 50.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                CType(GridView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("UpdateColumnDefaults : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub AddItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar button.
    ''' Each key is checked on its own.
    ''' </summary>
    Private Sub RecordListForm9_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = System.Windows.Forms.Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = System.Windows.Forms.Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If

    End Sub

End Class
