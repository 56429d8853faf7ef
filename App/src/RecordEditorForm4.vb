' Loads the whole ty_siparis table into a grid, where the user can add, edit, validate, delete and
' save rows, and on close it passes the outcome back to the lookups that opened it. Load checks
' feature 57, reads the table schema into DtRelatedQuery and builds SelectQuery and FindQuery,
' then fills the grid through SetComboFilters. It then applies the column layout with FindUnique,
' whose count sizes the blank OrjinalUniques and FormUniques lists. ServerUniques is shared by
' delete, save and the closing check, and is cleared on every reload. Saving always runs
' CloseEditor, then UpdateCurrentRow, which triggers ValidateRow, then Savechanges; only a
' successful save sets ChangesCommitted, which FormClosed reads.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm4
    ''' <summary>
    ''' Caller's lookup editor. After a committed save, FormClosed refreshes it and may point it at
    ''' the largest key in the table.
    ''' </summary>
    Dim OwnerLookUp As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' The table that is both read and written here. FormClosed also uses it in its max() query.
    ''' </summary>
    Dim UpdateTable As String = "ty_siparis"

    ''' <summary>
    ''' Replaced in Load by the table schema. Fields being Nothing means the table was not found.
    ''' </summary>
    Dim DtRelatedQuery As ProcessingState.ColumnLists = New ProcessingState.ColumnLists()

    ''' <summary>
    ''' Passed to ApplyColumnLayout and SaveModifiedGridRows. Its Count after layout sets the size
    ''' of the two blank lists.
    ''' </summary>
    Dim FindUnique As New List(Of String)
    Dim TableName As String
    Dim RepoCompareColumn As String
    Dim FormTitle As String
    Dim FilterColumnValue As String
    Dim SelectQuery As String
    Dim FindQuery As String
    Dim FilterColumnName As String
    Dim DataCompareColumn As String

    Dim OrjinalUniques As New List(Of String)
    Dim FormUniques As New List(Of String)
    ''' <summary>
    ''' Cleared before every reload and passed to delete, save and the pending-change check, so it
    ''' must stay tied to the currently loaded table.
    ''' </summary>
    Dim ServerUniques As New List(Of String)

    Dim ContraintList As New List(Of String)
    Dim RepoList As New List(Of String)

    Dim MasterRepo As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first fill. FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Dim InitialRowCount As Integer = 0

    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success. Nothing is pushed back to the owner
    ''' lookups unless it is True.
    ''' </summary>
    Dim ChangesCommitted As Boolean = False

    Dim ActiveTextEdit As RepositoryItemTextEdit

    ''' <summary>
    ''' Set when the feature check fails, so FormClosing skips the unsaved-changes prompt on that
    ''' forced close.
    ''' </summary>
    Dim ForceExit As Boolean = False

    ''' <summary>
    ''' CompareColumnId names the key column used for delete, save, row focusing and the max() query
    ''' at close. Context "-1" means no row is focused after load. DiffAllowed shows the find-panel
    ''' toggle and DiffIdAllowed shows the auto-filter toggle.
    ''' </summary>
    Public Sub New(Optional CompareColumnId As String = "Id", _
                   Optional TitleAppend As String = "", _
                   Optional Context As String = "-1", _
                   Optional DiffAllowed As Boolean = True, _
                   Optional DiffIdAllowed As Boolean = True, _
                   Optional DiffSearchAllowed As Boolean = True, _
                   Optional Lookup As LookUpEdit = Nothing, _
                   Optional MasterLoolkup As RepositoryItemLookUpEdit = Nothing)

        ' Bu çağrı Windows Form Tasarımcısı tarafından gereklidir.
        InitializeComponent()

        RepoCompareColumn = CompareColumnId

        ' An empty TitleAppend keeps the designer's title.
        If TitleAppend.Length > 0 Then Text = TitleAppend

        OwnerLookUp = Lookup
        MasterRepo = MasterLoolkup

        FilterColumnValue = Context

        If (DiffAllowed) Then
            FindPanelCheckItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelCheckItem.Visibility = BarItemVisibility.Never
        End If

        If (DiffIdAllowed) Then
            AutoFilterCheckItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterCheckItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordEditorForm4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Bounds are saved on every close, whether or not anything was committed.
        FormLauncher.SaveFormBounds(Me)

        'This code manipulates back to form LookUpEdit
        If ChangesCommitted Then
            If Not (OwnerLookUp Is Nothing) Then

                GridHelper.RefreshLookUpValue(OwnerLookUp)

                ' Both operands of And are evaluated. Example: loaded with 5 rows, the user adds 2
                ' and saves, so DataRowCount 7 > 5. If the owner's current value no longer
                ' validates, it takes the maximum RepoCompareColumn value in UpdateTable.
                If Not GridHelper.ValidateLookUpEdit(OwnerLookUp, String.Empty, False, False) And Me.MainView.DataRowCount > InitialRowCount Then
                    OwnerLookUp.EditValue = DataAccess2.ExecuteScalarInt("select max(" + RepoCompareColumn + ") from " + UpdateTable)
                End If

            End If
            If Not (MasterRepo Is Nothing) Then
                ' The master repository is re-initialised only after a committed save.
                GridHelper.InitLookUpRepository(MasterRepo)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Prompts only when rows are pending. Yes saves without reloading and keeps the form open if
    ''' validation fails or changes remain. Cancel keeps it open. No closes and drops the edits. Any
    ''' exception is swallowed, so the close goes ahead.
    ''' </summary>
    Private Sub RecordEditorForm4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If ForceExit Then
                Exit Sub
            End If
            If GridHelper.HasPendingChangesOrDeletions(MainView, ServerUniques) Then
                Dim answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Formunuzda tamamlanmamış satırlar var.Satırlardaki Değişiklikleri Kaydetmeli misiniz?"), TranslationModule.Translate("Dikkat..!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If answer = DialogResult.Yes Then

                    ' Pushes the open editor's value into the row before it is validated.
                    MainView.CloseEditor()

                    ' UpdateCurrentRow returns False when the focused row fails ValidateRow;
                    ' nothing is saved then, and the form stays open.
                    If MainView.UpdateCurrentRow() Then
                        Savechanges(False)
                        ' A save that leaves changes behind keeps the form open, so the user can
                        ' see what did not go through.
                        If GridHelper.HasPendingChangesOrDeletions(MainView, ServerUniques) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If

                ElseIf answer = DialogResult.Cancel Then

                    e.Cancel = True

                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Not wired to any event; Load calls it once after the layout is applied. If a named column is
    ''' missing, the exception is swallowed, and the columns after it keep their default width and
    ''' visibility.
    ''' </summary>
    Private Sub MainView_RowLoaded(sender As GridView)
        Try
            Me.MainView.Columns("Siparis_Id").Visible = False
            Me.MainView.Columns("Siparis No").Width = 130
            Me.MainView.Columns("Ortak Ödeme Notu").Width = 300
            Me.MainView.Columns("Cari").Width = 80
        Catch
        End Try

    End Sub


    Private Sub AloneFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' License gate for feature 57. The splash form is closed first, so the message box is
            ' not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(57, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bu formu kullanmanıza yetki bulunmamaktadır.İlgili lisans : ") + CStr(57) + " " + AppHelper.AppInfo, TranslationModule.Translate("Dikkat!"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ForceExit = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 630, 600)

            ' Must run before the SetColumnLayoutValue and ApplyColumnLayout calls, which both
            ' take DtRelatedQuery.
            DtRelatedQuery = DataAccess2.GetTableSchema(UpdateTable)

            If DtRelatedQuery.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("İlgili query sql veritabanında bulunamadı."), TranslationModule.Translate("Dikkat!"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If

            ' Each call pairs a grid column name with its display caption in the schema object.
            GridHelper.SetColumnLayoutValue("Siparis No", "Sipariş No", DtRelatedQuery)
            GridHelper.SetColumnLayoutValue("Ortak Ödeme Notu", "Ortak Ödeme Notu", DtRelatedQuery)
            GridHelper.SetColumnLayoutValue("Cari", "Cari", DtRelatedQuery)

            SelectQuery = "SELECT * from " + UpdateTable
            FilterColumnName = String.Empty
            DataCompareColumn = "Siparis_Id"

            ' FindQuery is what SetComboFilters executes. It is built from the full-table select,
            ' an empty filter column and Siparis_Id.
            FindQuery = DataAccess.JoinNonEmpty(SelectQuery, FilterColumnName, DataCompareColumn)

            SetComboFilters()

            ' Taken after the first fill, so FormClosed measures growth from the loaded state.
            InitialRowCount = MainView.DataRowCount

            GridHelper.ApplyColumnLayout(MainView, DtRelatedQuery, FindUnique)

            ' Sized only after ApplyColumnLayout has run with FindUnique, one blank entry per item
            ' in it.
            OrjinalUniques = DataAccess.CreateBlankStrings(FindUnique.Count)
            FormUniques = DataAccess.CreateBlankStrings(FindUnique.Count)

            MainView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers directly applies the toggles' initial checked state to
            ' the view.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)

            MainView_RowLoaded(MainView)

            ' Forces the grid to build its view before FocusRowByValue looks up a row.
            MainGrid.ForceInitialize()

            If FilterColumnValue <> "-1" Then
                GridHelper.FocusRowByValue(MainView, FilterColumnValue, RepoCompareColumn)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ' Runs even when Load fails, so the form's captions are always translated.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Reloads the grid: shows a wait form, clears ServerUniques, and replaces the DataSource with
    ''' a fresh table keyed on Siparis_Id. Errors are swallowed, but the wait form is always closed.
    ''' </summary>
    Private Sub SetComboFilters()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ServerUniques.Clear()

            MainGrid.DataSource = DataAccess2.FillDataTable(FindQuery, "Siparis_Id")

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        SetComboFilters()

    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try

            ' Only Yes continues. No, Cancel or closing the dialog all abort the delete.
            If (Not XtraMessageBox.Show(TranslationModule.Translate("Silmek istediğinizden emin misiniz?"), TranslationModule.Translate("Dikkat"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(MainView, ServerUniques, RepoCompareColumn)

        Catch
        End Try

    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick

        MainView.ShowPrintPreview()

    End Sub


    ''' <summary>
    ''' Load also calls this with Nothing arguments, which is harmless because only the item's
    ''' Checked state is read.
    ''' </summary>
    Private Sub FindPanelCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged

        If (FindPanelCheckItem.Checked) Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub


    ''' <summary>
    ''' UpdateCurrentRow returns False when ValidateRow rejects the focused row. The cursor then
    ''' stays in the grid and nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        ' Eğer validate için veri doğru girilmemişse cursor gridin dışına çıkarılmaz.
        MainView.CloseEditor()
        If MainView.UpdateCurrentRow() Then
            Savechanges(True)
        End If

    End Sub


    ''' <summary>
    ''' The save button is disabled during the save and re-enabled in Finally, even if an exception
    ''' is swallowed. Reload is True from the save button and False from FormClosing, where the grid
    ''' is checked again afterwards instead of refetched.
    ''' </summary>
    Private Sub Savechanges(ByVal Reload As Boolean)

        Try

            SaveItem.Enabled = False

            ' Kaydedildikten sonra grid yenilenmiş olabilir
            If GridHelper.SaveModifiedGridRows(Me, MainView, UpdateTable, SelectQuery, RepoCompareColumn, DtRelatedQuery, FindUnique, OrjinalUniques, ServerUniques, Nothing, Nothing, False) Then

                ChangesCommitted = True

                If Reload Then SetComboFilters()

            End If

        Catch

        Finally
            SaveItem.Enabled = True
        End Try

    End Sub


    Private Sub MainView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainView.CellValueChanged
    End Sub

    Private Sub MainView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        ' NoAction stops the grid from showing its own error dialog when ValidateRow rejects a
        ' row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainView.ValidateRow

        Try

            Dim AdjustedGridView As GridView = CType(sender, GridView)

            ' Siparis No and Cari must both be non-empty before a row can be committed.
            GridHelper.ValidateColumnNotEmpty(AdjustedGridView, "Siparis No", e, True)

            GridHelper.ValidateColumnNotEmpty(AdjustedGridView, "Cari", e, True)

        Catch
        End Try

    End Sub

    Private Sub MainGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles MainGrid.KeyDown

        ' The Delete key goes through the same confirmation and delete helper as DeleteItem.
        If e.KeyCode = Keys.Delete Then

            If (Not XtraMessageBox.Show(TranslationModule.Translate("Silmek istediğinizden emin misiniz?"), TranslationModule.Translate("Dikkat"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(MainView, ServerUniques, RepoCompareColumn)

        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click

        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click

        MainView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click

        MainView.ClearSelection()

    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick

        MainView.AddNewRow()

    End Sub

    Private Sub MainView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainView.InitNewRow
        ' Every new row starts with Cari set to 0.
        MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Cari"), 0)
    End Sub


    Private Sub RecordEditorForm4_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F5 adds a row, F6 saves and F7 deletes, each by reusing the matching toolbar handler.
        If (e.KeyCode = Keys.F5) Then

            AddRowItem_ItemClick(Nothing, Nothing)

        End If
        If (e.KeyCode = Keys.F6) Then

            SaveItem_ItemClick(Nothing, Nothing)

        End If
        If (e.KeyCode = Keys.F7) Then

            DeleteItem_ItemClick(Nothing, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Starts from the current Ortak Ödeme Notu text, or an empty string when the cell is DBNull,
    ''' passes it to BrowseForExistingFile, and writes the result back into the same cell. Errors
    ''' are swallowed.
    ''' </summary>
    Private Sub FormatValueItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FormatValueItem.ItemClick

        Try

            Dim OriginalString As String = String.Empty
            If Not MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Ortak Ödeme Notu")) Is System.DBNull.Value Then
                OriginalString = CStr(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Ortak Ödeme Notu")))
            End If

            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Ortak Ödeme Notu"), AppHelper.BrowseForExistingFile(OriginalString, False, String.Empty))

        Catch

        End Try

    End Sub

    Private Sub FormatValueMenuItem_Click(sender As Object, e As EventArgs) Handles FormatValueMenuItem.Click

        FormatValueItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub MainView_ShownEditor(sender As Object, e As EventArgs) Handles MainView.ShownEditor

        Try

            ' An Integer column Tag is treated as that column's maximum text length. The absolute
            ' value is used, so a Tag of -50 and a Tag of 50 both give a limit of 50.
            If TypeOf MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim AdjustedRepositoryTextEdit As RepositoryItemTextEdit = CType(MainView.ActiveEditor, TextEdit).Properties
                AdjustedRepositoryTextEdit.MaxLength = Math.Abs(MainView.FocusedColumn.Tag)
            End If

        Catch ex As Exception
            ' Any failure here is shown for 10000 instead of being raised, so editing can
            ' continue.
            GridHelper.ShowTimedAlert("Editör ToolStripMenuItem13_DataChanged handler hatası : " + ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click

        Try

            ' Hands the Ortak Ödeme Notu value to Process.Start. DBNull cells are skipped, and
            ' launch errors are swallowed.
            If Not MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Ortak Ödeme Notu")) Is System.DBNull.Value Then
                Process.Start(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Ortak Ödeme Notu")))
            End If

        Catch

        End Try

    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick

        OpenMenuItem_Click(Nothing, Nothing)

    End Sub
End Class
