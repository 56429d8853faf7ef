' Shows one table of records in an editable DevExpress grid where rows can be added, deleted and
' saved, and passes the outcome back to a calling lookup editor. Load checks a feature permission,
' reads the column schema for queryKey, builds selectSql and fills the grid through LoadData, then
' applies the column layout, the lookup editors and the widths. Edits stay in the grid's DataTable
' and deletions gather in deletedIds until SaveChanges passes both, with originalValues and
' columnLayout, to GridHelper.SaveModifiedGridRows. A successful save runs a report over the
' changed customer ids and sets savedChanges, which FormClosed reads, together with
' initialRowCount, to refresh the parent lookup or repository.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordListForm5

    ''' <summary>
    ''' Parent editor from the constructor; when set, FormClosed refreshes it after a successful
    ''' save.
    ''' </summary>
    Dim targetLookUp As LookUpEdit
    Dim queryKey As String = "ASWNSDFVB"
    ''' <summary>
    ''' Replaced in Load by the schema read for queryKey; a Nothing Fields list there closes the
    ''' form.
    ''' </summary>
    Dim columnLayout As New ProcessingState.ColumnLists
    Dim columnNames As New List(Of String)

    Dim auxText As String
    Dim keyFieldName As String
    Dim filterValue As String
    Dim auxValue As String

    Dim focusKey As String
    Dim tableName As String
    Dim selectSql As String
    Dim whereClause As String
    Dim orderField As String

    ''' <summary>
    ''' Sized from columnNames in Load and passed to SaveModifiedGridRows with the rest of the
    ''' layout.
    ''' </summary>
    Dim originalValues As New List(Of String)
    Dim changedValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed through the delete prompts; sent with the next save and cleared
    ''' whenever LoadData binds a fresh table.
    ''' </summary>
    Dim deletedIds As New List(Of String)
    Dim auxListA As New List(Of String)
    Dim auxListB As New List(Of String)

    Dim targetRepository As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load; FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success and never reset, so one successful save
    ''' is enough for FormClosed to refresh the parent editors.
    ''' </summary>
    Dim savedChanges As Boolean = False

    Dim lookUpRepository As New RepositoryItemLookUpEdit
    Dim searchRepository As New RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' Rebuilt by CollectChangedKeys before each save and handed to the report run after it.
    ''' </summary>
    Dim changedKeys As New List(Of String)
    ''' <summary>
    ''' Set when the permission check fails so FormClosing returns at once instead of asking about
    ''' unsaved work.
    ''' </summary>
    Dim skipCloseCheck As Boolean = False

    ''' <summary>
    ''' focusValue defaults to "-1", which is not empty, so Load tries to focus a row by that value
    ''' unless the caller passes an empty string.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = "Id",
                   Optional ByVal formCaption As String = "", Optional ByVal filterText As String = "",
                   Optional ByVal focusValue As String = "-1", Optional ByVal showFindPanel As Boolean = True,
                   Optional ByVal showAutoFilter As Boolean = True, Optional ByVal reservedOption As Boolean = True, Optional ByVal parentLookUp As LookUpEdit = Nothing, Optional ByVal parentRepository As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        keyFieldName = keyField
        If formCaption.Length > 0 Then Text = formCaption
        targetLookUp = parentLookUp
        targetRepository = parentRepository
        focusKey = focusValue
        filterValue = filterText
        ' Visibility only; the checked state of these items is applied to the grid by the
        ' CheckedChanged handlers that Load calls.
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never


    End Sub

    '----------------------------------------------------------------------------------------------------------------------

    Private Sub RecordListForm5_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Paired with RestoreFormBounds in Load, which falls back to 860 by 700.
        FormLauncher.SaveFormBounds(Me)

        If savedChanges Then
            If Not targetLookUp Is Nothing Then
                GridHelper.RefreshLookUpValue(targetLookUp)
                ' If the refreshed parent value no longer validates and the grid has more rows
                ' than at load, the parent gets the scalar from a query ordered by the key field
                ' descending with one row, so the newest key is picked.
                If Not GridHelper.ValidateLookUpEdit(targetLookUp, String.Empty, False, False) And DataView.DataRowCount > initialRowCount Then targetLookUp.EditValue = DataAccess2.ExecuteScalarInt("" + keyFieldName + " DESC LIMIT 1" + queryKey)
            End If
            ' A repository has no single value, so it is only re-initialised.
            If Not targetRepository Is Nothing Then GridHelper.InitLookUpRepository(targetRepository)
        End If
    End Sub

    Private Sub RecordListForm5_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Returns before the pending-change test, so this close never prompts.
            If skipCloseCheck Then Return

            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedIds) Then
                ' The default button is No, so Enter discards. No falls through and the form
                ' closes; Cancel or a save that does not complete keeps it open. Any exception is
                ' swallowed and the close goes ahead.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("Kaydedilmemiş değişiklikler var. Kaydetmek istiyor musunuz?"), TranslationModule.Translate("Kayıt Sorgula"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case answer
                    Case DialogResult.Yes
                        ' Commits the open cell editor so its value is part of the row before
                        ' validation.
                        DataView.CloseEditor()

                        ' UpdateCurrentRow fails when ValidateRow rejects the row; the close is
                        ' then cancelled so the entry can be corrected.
                        If DataView.UpdateCurrentRow() Then
                            ' False skips the reload because the form is about to close.
                            SaveChanges(False)
                            ' Anything still pending after the save means it did not fully go
                            ' through.
                            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedIds) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch : End Try
    End Sub

    Private Sub SetupLookUpColumns()
        Try
            ' The tag holds the source that BindRepositoryLookUpFromFile reads back on the next
            ' line, with "ID" as the key field.
            lookUpRepository.Tag = "" & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindRepositoryLookUpFromFile(lookUpRepository, CStr(lookUpRepository.Tag), "ID", "", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(lookUpRepository)
            ' Itiraz gets a plain dropdown while Musteriad below gets a searchable one with its
            ' own filter row and find panel.
            DataView.Columns("Itiraz").ColumnEdit = lookUpRepository

            searchRepository.Tag = "" & DataAccess.FormatLabelText("", "", False) & ""
            GridHelper.BindSearchLookUpFromQuery(searchRepository, searchRepository.View, CStr(searchRepository.Tag), "ID", "", String.Empty, True)
            DataGrid.RepositoryItems.Add(searchRepository)
            DataView.Columns("Musteriad").ColumnEdit = searchRepository
            searchRepository.View.OptionsView.ShowAutoFilterRow = True
            searchRepository.View.OptionsFind.AlwaysVisible = True
        Catch
        End Try


    End Sub

    Private Sub SetColumnWidths(ByVal view As GridView)
        Try
            ' The key stays in the data for saving and lookups but is hidden from view.
            DataView.Columns("ID").Visible = False
            DataView.Columns("Musteriad").Width = 200
            DataView.Columns("Gorevlendiren").Width = 100
            DataView.Columns("Gorevli").Width = 240
            DataView.Columns("Itiraz").Width = 90
            DataView.Columns("Gonderim").Width = 60
        Catch

        End Try
    End Sub

    Private Sub RecordListForm5_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            '------------- KONTROLLER ---------------
            If Not MainMenuHelper.IsFeatureAllowed(154, "ASNFVUI") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Yazılım Karekod No: ") + CStr(154) + " !!!" & vbNewLine & "Product Key: " + AppHelper.AppInfo, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipCloseCheck = True
                Me.Close()
            End If
            '----------------------------------------

            FormLauncher.RestoreFormBounds(Me, 860, 700)

            ' Must run before LoadData so the layout calls below can name the lookup sources of
            ' each column.
            columnLayout = DataAccess2.GetTableSchema(queryKey)
            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Sorgu dosyası bulunamadı. Çalışma alanı kapatılacak. Müşteri eşini ziyaret ediniz."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' Each call links a grid column to the table its lookup draws from; the three user
            ' columns share one source.
            GridHelper.SetColumnLayoutValue("Musteriad", "Musteriler", columnLayout)
            GridHelper.SetColumnLayoutValue("Gorevlendiren", "AlnoLinUsers", columnLayout)
            GridHelper.SetColumnLayoutValue("Gorevli", "AlnoLinUsers", columnLayout)
            GridHelper.SetColumnLayoutValue("Itiraz", "AlnoLinUsers", columnLayout)
            GridHelper.SetColumnLayoutValue("Gonderim", "v7Gonderimler", columnLayout)

            tableName = "" + queryKey
            whereClause = String.Empty
            orderField = "ID"
            ' With an empty where clause every row of the table is loaded, ordered by ID.
            selectSql = DataAccess.JoinNonEmpty(tableName, whereClause, orderField)

            LoadData()
            ' Taken before any edit, as the baseline FormClosed compares against.
            initialRowCount = DataView.DataRowCount


            GridHelper.ApplyColumnLayout(DataView, columnLayout, columnNames)

            ' columnNames goes to ApplyColumnLayout first; both blank lists are sized from its
            ' count after that call.
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            changedValues = DataAccess.CreateBlankStrings(columnNames.Count)

            DataView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing to push the initial checked state of both toolbar items onto the
            ' grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)


            SetupLookUpColumns()
            SetColumnWidths(DataView)
            ' Forces the view to build its rows so FocusRowByValue can find the requested key.
            DataGrid.ForceInitialize()

            If focusKey <> "" Then GridHelper.FocusRowByValue(DataView, focusKey, keyFieldName)


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after a failed load, so the form is translated either way.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The Finally block closes the wait form on every path, including the early exit
            ' below.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(selectSql, "")
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            DataGrid.DataSource = table
            ' The new table no longer holds the rows these keys came from, so earlier deletions
            ' are dropped.
            deletedIds.Clear()

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick ' YENİLE TUS
        Try
            ' A row handle is a position, so after the reload the same position is focused, which
            ' may hold a different record if rows were added or removed.
            Dim focusedHandle As Integer = DataView.FocusedRowHandle
            LoadData()
            DataView.FocusedRowHandle = focusedHandle
            DataView.MakeRowVisible(DataView.FocusedRowHandle)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub ' YENİLE

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try

            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            Select Case answer

                Case DialogResult.Yes
                    ' Rows leave the grid now; their keys wait in deletedIds until the next save.
                    GridHelper.CollectAndDeleteSelectedRows(DataView, deletedIds, keyFieldName)
                    Return
                ' No and Cancel both leave the grid unchanged.
                Case DialogResult.No
                    Return
            End Select

        Catch
        End Try


    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintPreviewAltItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub '------------------ YAZDIR

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then

            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()

        Else

            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()

        End If


    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Blocks saving under this specific global state and shows a warning instead.
        If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(0)) = "Tüm Ödemeler" Then
            XtraMessageBox.Show(TranslationModule.Translate("Tüm ödemeler sekmesinde verilerde oynama yapılıyor. Başlamadan önce müşteri eşiniz ile irtibata geçiniz."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return
        End If

        ' Same commit-and-validate sequence as in FormClosing; a rejected row stops the save.
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then SaveChanges(True)


    End Sub


    Private Sub CollectChangedKeys()
        Try
            Dim rowCount As Integer = DataView.DataRowCount
            Dim rowIndex, customerId As Integer
            Dim row As DataRow

            changedKeys.Clear()


            For rowIndex = 0 To rowCount - 1

                row = DataView.GetDataRow(rowIndex)

                ' Only added or modified rows count; each contributes the customer id in its
                ' Musteriad cell.
                If row.RowState = DataRowState.Unchanged Then Continue For

                ' Musteriad stores the lookup key, so the cell value is an id; ToInt32Safe
                ' converts it before it is added to the list.
                customerId = AppHelper.ToInt32Safe(DataView.GetRowCellValue(rowIndex, DataView.Columns.ColumnByFieldName("Musteriad")))

                changedKeys.Add(customerId)

            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' reload is True for an explicit save so the grid shows stored data afterwards; FormClosing
    ''' passes False.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            ' Disabled while saving so a second click cannot start another save; the Finally block
            ' re-enables it even after an error.
            SaveItem.Enabled = False
            ' Collected before the save, while the row states still show which rows changed.
            CollectChangedKeys()
            If GridHelper.SaveModifiedGridRows(Me, DataView, queryKey, tableName, keyFieldName, columnLayout, columnNames, originalValues, deletedIds, Nothing, Nothing, False) Then

                ' Runs only after a successful save, over the ids gathered above.
                ExportHelper.RunIdReportWithProgress(changedKeys, False, Nothing)
                savedChanges = True
                If reload Then RefreshItem_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    '-------------------- Insert, Update

    Private Sub DataView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub

    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's own error dialog for a row rejected by ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataView.ValidateRow ' Doğrulama

        Try

            Dim view As GridView = sender

            ' Each call can mark the row invalid when its column is empty; any of the three blocks
            ' committing the row.
            GridHelper.ValidateColumnNotEmpty(view, "Musteriad", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Gorevlendiren", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Gonderim", e, True)


        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Delete asks first; only Yes removes the selected rows, and the key is not passed on in
        ' any case.
        If e.KeyCode = Keys.Delete Then
            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            Select Case answer
                Case DialogResult.Yes
                    GridHelper.CollectAndDeleteSelectedRows(DataView, deletedIds, keyFieldName)
            End Select
            Return
        End If


    End Sub

    Private Sub ContextSaveMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSaveMenu.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextDeleteMenu.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextAddMenu.Click
        DataView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSelectAllMenu.Click
        DataView.SelectAll()
    End Sub

    Private Sub ContextClearMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextClearMenu.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            ' New rows start with Indirim at zero; any exception here, such as a missing column,
            ' is swallowed.
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Indirim"), 0.0)
        Catch
        End Try
    End Sub

    Private Sub RecordListForm5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F5, F6 and F7 act like the add, save and delete toolbar items.
        If e.KeyCode = Keys.F5 Then  'TUŞ YARDIMCI MENÜ
            AddItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then  'TUŞ YARDIMCI MENÜ
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then  'TUŞ YARDIMCI MENÜ
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub OpenCustomerRecord(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.DoubleClick
        ' An empty customer cell opens the plain search repository; otherwise the stored id is
        ' passed on so that customer is opened in the grid context.
        If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Musteriad")) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUp(Me, searchRepository, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Musteriad"))), DataGrid, String.Empty, Nothing, False, Nothing, DataView, searchRepository, Nothing)
        End If
    End Sub

    Private Sub ContextLookUpMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextLookUpMenu.Click

        OpenCustomerRecord(Nothing, Nothing)

    End Sub

    Private Sub ContextDetailMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextDetailMenu.Click
        Try
            ' Without a value in Gorevlendiren there is nothing to pass to RecordEntry.
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Gorevlendiren")) Is DBNull.Value Then Exit Sub

            ExportHelper.RecordEntry(0, CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Gorevlendiren"))), 0, True, "")

        Catch
        End Try

    End Sub

    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As GridView = sender

            ' Only the searchable Musteriad editor is adjusted; its columns are populated on each
            ' open and the first one is hidden.
            If view.FocusedColumn.FieldName = "Musteriad" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then

                Dim editor As SearchLookUpEdit = view.ActiveEditor

                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

        ' A separate Try so a failure in the block above does not skip the length limit.
        Try

            ' A column whose Tag is an integer limits its text editor to that many characters; a
            ' Tag of -50 gives a MaxLength of 50 because of Math.Abs.
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then

                Dim edit = CType(Me.DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit)
                edit.Properties.MaxLength = Math.Abs(Me.DataView.FocusedColumn.Tag)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Repository Sorgulama Hatası: " + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
