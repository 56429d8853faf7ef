''' <summary>
''' Shows the rows of the tax_class table in a DevExpress grid where they can be added, edited,
''' deleted, imported, printed and saved. Form_Load reads the table schema into
''' mblLoginSettingution, sets column captions, builds msSQLSelect, loads data through
''' LoadRecognitionSummaryData and only then applies the column layout, so the schema must load
''' before anything else runs. The mlKeyValues list is shared by the delete, pending-change and save
''' helpers and is cleared on every reload. Closing asks whether to save pending changes, stores the
''' window bounds and refreshes the caller's LookUpEdit when one was given.
''' </summary>
Public NotInheritable Class TaxClassForm

    '-------------------------------------------------------------------------------------
    Private moCallerLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Private mdsViewSetting As String = "tax_class"
    Private mblLoginSettingution As ProcessingState.ColumnLists = Nothing
    Private mlColumns As List(Of String) = New List(Of String)
    Private msValueMember As String
    Private mlFilter As String
    Private mlSuffix As String
    Private msSQLSelect As String
    Private mlPrefix As String
    Private mlDefault As String
    Private mlEditColumns As List(Of String) = New List(Of String)
    Private mlKeyColumns As List(Of String) = New List(Of String)
    Private mlKeyValues As List(Of String) = New List(Of String)

    '------------------------------------------------------------------------------------------------------------------
    ' sTitle - tytuł formularza
    ' sMode - wartość klucza wiersza, na którym ustawić kursor
    ' bGenerateReportDesign - widoczność przycisku panelu wyszukiwania
    ' bGenerateReportSQL - widoczność przycisku wiersza filtrującego
    Public Sub New(Optional ByVal aFieldValueMember As String = "tax_class_id",
                   Optional ByVal sTitle As String = "", Optional ByVal sMode As String = "-1", Optional ByVal bGenerateReportDesign As Boolean = True, Optional ByVal bGenerateReportSQL As Boolean = True, Optional ByVal bGeneratePlotDHTMLX As Boolean = True, Optional ByVal moLookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()
        ' Name of the key column, default tax_class_id; it is passed to the focus, delete and save
        ' helpers.
        msValueMember = aFieldValueMember
        ' An empty title keeps the caption set by the designer.
        If sTitle.Length > 0 Then Text = sTitle
        moCallerLookUpEdit = moLookUpEdit
        ' Holds the key value of the row to focus after loading; the default "-1" makes Form_Load
        ' skip focusing.
        mlFilter = sMode

        ' Only the initial Checked state is applied to the grid, by Form_Load calling the
        ' checked-change handlers; here only the button's visibility is set.
        If bGenerateReportDesign = True Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If bGenerateReportSQL = True Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    Private Sub Form_Closed(ByVal sender As Object, _
ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close, including one triggered by the schema failure in
        ' Form_Load.
        FormLauncher.SaveFormBounds(Me)
        ' Lets the caller's lookup list pick up rows added or changed in this form.
        If moCallerLookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(moCallerLookUpEdit)
    End Sub

    '-------------------------------------------------------------------------------------
    '   FormClosing
    Private Sub Form_FormClosing(ByVal sender As Object, _
ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Prompts only when the helper reports edits or keys queued in mlKeyValues; otherwise
            ' the form closes without asking.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, mlKeyValues) Then
                Dim msgAns As Integer = _
                   DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Dane zostały zmienione. Czy zapisać zmiany?"), TranslationModule.Translate("Zapis danych"), _
                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, _
                   MessageBoxDefaultButton.Button2)
                ' Button2 is the default, so pressing Enter answers No and the form closes without
                ' saving.
                If msgAns = System.Windows.Forms.DialogResult.Yes Then
                    ' Pushes the value still in the cell editor into the row so UpdateCurrentRow
                    ' can validate and commit it.
                    MainGridView.CloseEditor()
                    '
                    '   Zapis tylko jeżeli bieżący wiersz jest poprawny
                    If MainGridView.UpdateCurrentRow Then
                        ' Saves with bReload False because the form is closing and reloading the
                        ' grid would be wasted work.
                        Form_formClosing_save(False)
                        ' A failed save leaves the changes pending, so the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(MainGridView, mlKeyValues) Then e.Cancel = True
                    End If
                    '
                ElseIf msgAns = DialogResult.Cancel Then
                    '
                    '   Przerwanie zamykania
                    e.Cancel = True
                    '
                End If
                '
            End If
            '
        Catch

        End Try
    End Sub
    '-------------------------------------------------------------------------------------
    '   CustomColumnWidth
    Private Sub CustomColumnWidth(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Columns("...") returns Nothing for an absent column, so a missing column throws here and
        ' the widths after it are skipped. For example, without tax_class_title only tax_class_1
        ' gets its width.
        Try
            '
            '   Szerokości kolumn
            MainGridView.Columns("tax_class_1").Width = 50
            ' With ColumnAutoWidth set to True in Form_Load, these widths act as relative
            ' proportions (50:120:200:90) rather than exact pixels.
            MainGridView.Columns("tax_class_title").Width = 120
            MainGridView.Columns("tax_class_description").Width = 200
            MainGridView.Columns("date_added").Width = 90
        Catch

            '
        End Try

    End Sub

    '-------------------------------------------------------------------------------------
    '
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            '
            FormLauncher.RestoreFormBounds(Me, 590S, 400S)
            '
            mblLoginSettingution = DataAccess2.GetTableSchema(mdsViewSetting)
            '
            If mblLoginSettingution.Fields Is Nothing Then
                ' Without field definitions no captions or layout can be applied, so the user is
                ' told and the load stops.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nie udało się wczytać ustawień widoku."), _
                TranslationModule.Translate("Błąd"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Close does not leave this method, so Return stops the steps below in this call.
                Me.Close()
                Return

            End If

            '   Pseudonimy
            GridHelper.SetColumnLayoutValue("tax_class_1", "Id", mblLoginSettingution)
            ' These captions are written into mblLoginSettingution before ApplyColumnLayout reads
            ' it, so the grid columns are built with them; TranslateForm in Finally runs after
            ' that.
            GridHelper.SetColumnLayoutValue("tax_class_title", "Nazwa", mblLoginSettingution)
            GridHelper.SetColumnLayoutValue("tax_class_description", "Opis", mblLoginSettingution)
            GridHelper.SetColumnLayoutValue("date_added", "Data dodania", mblLoginSettingution)

            '   Parametry zapytania
            mlSuffix = "SELECT * FROM " & mdsViewSetting
            ' The empty middle part and the column name tax_class_1 are joined with the SELECT
            ' text by JoinNonEmpty to form msSQLSelect.
            mlPrefix = String.Empty
            mlDefault = "tax_class_1"

            ' msSQLSelect is built once here and reused by every reload, so changing mlSuffix
            ' later does not change the query.
            msSQLSelect = DataAccess.JoinNonEmpty(mlSuffix, mlPrefix, mlDefault)

            '   Ładowanie danych
            LoadRecognitionSummaryData()
            '

            '   Wypełnienie listy kolumn 
            GridHelper.ApplyColumnLayout(MainGridView, mblLoginSettingution, mlColumns)
            ' Both lists are sized from mlColumns.Count, so they must be created after
            ' ApplyColumnLayout has been given mlColumns; four columns give four blank entries.
            mlEditColumns = DataAccess.CreateBlankStrings(mlColumns.Count)
            mlKeyColumns = DataAccess.CreateBlankStrings(mlColumns.Count)
            ' Set before CustomColumnWidth runs so the widths given there are scaled to fill the
            ' grid.
            MainGridView.OptionsView.ColumnAutoWidth = True
            '
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            CustomColumnWidth(Me.MainGridView)
            '
            MainGrid.ForceInitialize()
            '
            If mlFilter <> "-1" Then

                ' Searches the msValueMember column for mlFilter. For example, New(sMode:="7")
                ' focuses the row whose key is 7.
                GridHelper.FocusRowByValue(MainGridView, mlFilter, msValueMember)

            End If
            '
        Catch ex As Exception
            ' Any load error is shown as an alert for 10000 ms instead of stopping the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            '
        Finally
            ' Finally also runs after the early Return and after a caught exception, so the form
            ' is translated on every path.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub

    '-------------------------------------------------------------------------------------
    '   LoadRecognitionSummaryData()
    Private Sub LoadRecognitionSummaryData()
        '
        Try
            '   setSplashScreen
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Queued keys belong to the old data and are dropped before the grid is rebound.
            mlKeyValues.Clear()

            '   Ładowanie danych
            MainGrid.DataSource = DataAccess2.FillDataTable(msSQLSelect, "TaxClass")

        Catch ex As Exception
        Finally

            '   DestroySplashScreen
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
        '
    End Sub

    '-------------------------------------------------------------------------------------
    '   Przycisk Odśwież
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        '
        LoadRecognitionSummaryData()
        '
    End Sub

    '-------------------------------------------------------------------------------------
    '   Usuwanie zaznaczonych wierszy
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        '
        Try
            ' Both No and Cancel leave the rows untouched; only Yes passes the selection to the
            ' delete helper.
            If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Czy usunąć zaznaczone wiersze?"), _
TranslationModule.Translate("Usuwanie"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, _
 MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then
                '
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, mlKeyValues, msValueMember)
            Else
                ' Exceptions from the delete helper are swallowed by the empty Catch below.
                Return
            End If

            '
        Catch
            '
        End Try

    End Sub


    '-------------------------------------------------------------------------------------
    '   Wywołanie wydruku
    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' Serves both the print-preview and print buttons; both open the same preview.
        MainGridView.ShowPrintPreview()

    End Sub
    '-------------------------------------------------------------------------------------
    '   showFindPanel

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        '
        If FindPanelItem.Checked Then
            ' AllowFindPanel and AlwaysVisible are set together so the panel stays shown and
            ' cannot be closed from the grid itself.
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            ' Turning off both flags before hiding keeps the panel from coming back through grid
            ' shortcuts.
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If

        '
    End Sub
    '-------------------------------------------------------------------------------------
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        '
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    '-------------------------------------------------------------------------------------
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Commits the open cell editor so the last typed value is included in the save.
        MainGridView.CloseEditor()
        ' UpdateCurrentRow returns False when ValidateRow rejects the row, so an invalid row
        ' blocks the save.
        If MainGridView.UpdateCurrentRow Then Form_formClosing_save(True)
        '

    End Sub

    '-------------------------------------------------------------------------------------
    ' Save()
    Private Sub Form_formClosing_save(ByVal bReload As Boolean)
        '
        Try
            ' Disabling the button stops a second save from starting while this one runs; Finally
            ' re-enables it even on error.
            SaveItem.Enabled = False
            '
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, mdsViewSetting, mlSuffix, msValueMember, mblLoginSettingution, mlColumns, mlEditColumns, mlKeyValues, Nothing, Nothing, True) = True Then

                '   Przeładowanie 
                If bReload Then LoadRecognitionSummaryData()
            End If
        Catch

        Finally
            ' Reload happens only when the helper returned True and bReload was set, so closing
            ' never reloads.
            SaveItem.Enabled = True
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    '   Eventy Grida
    Private Sub MainGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' Suppresses the grid's own error dialog for a rejected row; the row stays uncommitted and
        ' UpdateCurrentRow returns False.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
        '
    End Sub
    '-------------------------------------------------------------------------------------
    '   ValidateRow
    Private Sub MainGridView_ValidateRow(ByVal sender As Object,
ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        ' Both checks run on every commit attempt, including rows added by import and by
        ' AddNewRow.
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = _
                  CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' tax_class_1 and tax_class_title must have values for the row to pass; the other
            ' columns may be empty.
            GridHelper.ValidateColumnNotEmpty(view, "tax_class_1", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "tax_class_title", e, True)

        Catch

            '
        End Try

    End Sub
    '-------------------------------------------------------------------------------------
    '   Key Down
    Private Sub MainGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        '
        ' Deleting rows
        If e.KeyCode = Keys.Delete Then
            ' Same confirmation and delete step as DeleteItem_ItemClick, here triggered by the
            ' Delete key on the grid.
            If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Czy usunąć zaznaczone wiersze?"), _
TranslationModule.Translate("Usuwanie"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, _
 MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then
                '
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, mlKeyValues, msValueMember)
            Else
                ' No and Cancel leave the selected rows in place.
                Return
            End If

        End If
        '
    End Sub

    '-------------------------------------------------------------------------------------
    '   shortcuts
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' The handlers ignore their arguments, so Nothing is passed from the menu shortcuts.
        SaveItem_ItemClick(Nothing, Nothing)
        '
    End Sub

    '
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        ' Same confirmation path as the toolbar button.
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    '
    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        ' The new row is focused, and it is validated only when it is committed.
        MainGridView.AddNewRow()
    End Sub
    '
    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        ' Selects every row, which the delete handlers then act on.
        MainGridView.SelectAll()
    End Sub
    '
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        ' Clears the selection so a later delete affects no rows.
        MainGridView.ClearSelection()
    End Sub
    '
    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        ' Same action as the F5 key and the context menu entry.
        MainGridView.AddNewRow()
    End Sub
    '
    Private Sub Native_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the matching toolbar handler.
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
    '-------------------------------------------------------------------------------------

    Private Sub MainGridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles MainGridView.ShownEditor
        Try
            ' Applies only to columns whose Tag holds an Integer, used as the maximum text length.
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer Then
                If TypeOf MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim oTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = DirectCast(MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    ' Math.Abs makes a negative Tag also work as a length: a Tag of -30 gives
                    ' MaxLength 30.
                    oTextEdit.MaxLength = Math.Abs(MainGridView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            ' Editor setup errors show an alert but do not close the editor.
            GridHelper.ShowTimedAlert("MainGridView_ShownEditor: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    '-------------------------------------------------------------------------------------
    '   Import
    Private Sub ImportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportItem.ItemClick
        ' Copies rows from a query on tax_class into the grid, skipping any whose tax_class_1 is
        ' already present.
        Dim oGridView As DevExpress.XtraGrid.Views.Grid.GridView

        Try
            ' Commits the edit in progress first so the key lookup below sees current data.
            oGridView = MainGridView
            '   Zatwierdzona zmiana w edycji
            oGridView.CloseEditor()
            oGridView.UpdateCurrentRow()

            ' The view exposes the bound table through a DataView; its Table is the data loaded
            ' into the grid.
            Dim dtSource As DataTable = CType(MainGridView.DataSource, DataView).Table
            ' A primary key on tax_class_1 makes Rows.Find work; duplicate values in that column
            ' make this assignment throw, and the alert at the Catch shows it.
            dtSource.PrimaryKey = New DataColumn() {dtSource.Columns("tax_class_1")}
            '
            Dim iData As Integer = 0
            Dim drCurrent As DataRow
            ' The import reads every row of tax_class with the line separator between the clauses.
            Dim msSQLActiveImportSelect As String = "SELECT * " & DatabaseHelper.LineSeparator & "FROM tax_class"
            Dim dtImport As DataTable = _
                DatabaseHelper.FillTable(msSQLActiveImportSelect, "TaxClass", DatabaseHelper.BuildRecordText(0, String.Empty))
            '
            For Each drImport As DataRow In dtImport.Rows
                '
                drCurrent = dtSource.Rows.Find(drImport.Item("tax_class_1"))
                '
                '   Pomijanie jeżeli Key już jest
                If (drCurrent Is Nothing) = True Then
                    ' AddNewRow focuses the new row, so FocusedRowHandle in the next lines refers
                    ' to it.
                    oGridView.AddNewRow()
                    oGridView.SetRowCellValue(oGridView.FocusedRowHandle, oGridView.Columns("tax_class_1"), drImport.Item("tax_class_1"))
                    oGridView.SetRowCellValue(oGridView.FocusedRowHandle, oGridView.Columns("tax_class_title"), drImport.Item("tax_class_title"))
                    oGridView.SetRowCellValue(oGridView.FocusedRowHandle, oGridView.Columns("tax_class_description"), drImport.Item("tax_class_description"))
                    oGridView.SetRowCellValue(oGridView.FocusedRowHandle, oGridView.Columns("date_added"), drImport.Item("date_added"))
                    ' Commits the row, which runs ValidateRow; a row failing validation stays
                    ' uncommitted.
                    oGridView.UpdateCurrentRow()

                    ' Counts only added rows. For example, 10 fetched rows with 7 keys already
                    ' present report 3.
                    iData += 1
                End If
                '
            Next

            '
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Zaimportowano {0} wierszy."), iData), 5000)
        Catch ex As Exception
            ' An error stops the loop, and rows added before it remain in the grid unsaved.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        '
    End Sub

    '
    Private Sub OpenBrowserItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenBrowserItem.ItemClick
        ' Any error while opening the browser form is swallowed.
        Try
            ' A new DataGridForm27 is created only when this call returns False.
            If FormLauncher.ActivateOwnedForm(Me, "DataGridForm27") = False Then
                ' The browser form gets its own query over the whole tax_class table.
                Dim strSel As String = "SELECT * " & DatabaseHelper.LineSeparator & "FROM tax_class"
                Dim oNew As New DataGridForm27(strSel, TranslationModule.Translate("Klasy podatkowe"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                ' As an owned form it is minimized and closed together with this form.
                Me.AddOwnedForm(oNew)
                oNew.Show()
            End If
        Catch
        End Try
        '
    End Sub

End Class
