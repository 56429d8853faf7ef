' Shows the rows of the LISTAR table in a DevExpress grid for editing, deleting and saving, with
' toolbar, context-menu and function-key commands. Loading follows a fixed order: licence check,
' schema fetch, column layout, data load through reload, then the lookup and styling that need the
' grid's columns to exist. Deletions are gathered in deletedColumnNames and edits are tracked in
' rowHandleChanged; both are handed to GridHelper.SaveModifiedGridRows. A successful reload clears
' the deletion list. On close the form asks whether to save pending work and refreshes the lookup
' editor that opened it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordListForm
    Dim tabelLista As DevExpress.XtraEditors.LookUpEdit
    Dim mainTableName As String = "LISTAR"
    Dim tableInfo As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Dim mainTableColumns As List(Of String) = New List(Of String)
    Dim formCaption As String
    Dim formName As String
    Dim updateMainTableSql As String
    Dim isBaras As String
    Dim selectMainTablesql As String
    Dim selectLiketablesql As String
    Dim fillTexsqlMain As String
    Dim mainTableId As String
    ''' <summary>
    ''' Filled with blank entries, one per entry in mainTableColumns, during Load and passed to the
    ''' save routine; rowHandleChangedLike is sized the same way but no other code here reads it.
    ''' </summary>
    Dim rowHandleChanged As List(Of String) = New List(Of String)
    Dim rowHandleChangedLike As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Rows marked for deletion since the last successful reload; the close prompt and the save
    ''' routine both read it.
    ''' </summary>
    Dim deletedColumnNames As List(Of String) = New List(Of String)
    Dim RepoCheckedRowHandle As List(Of String) = New List(Of String)
    Dim likeTableColumns As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Lookup editor for the KODKLAS column, bound in InitForm; the same instance is passed on to
    ''' the CodeGridForm opened from this form.
    ''' </summary>
    Dim RepoChecked As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set only when Load closes the form after a failed licence check, so FormClosing skips the
    ''' unsaved-changes prompt.
    ''' </summary>
    Dim formClosingAllowed As Boolean = False
    Dim RepoCheckedValue As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit


    ''' <summary>
    ''' baras names the row to focus after loading; with the default "-1", FocusRowByValue is still
    ''' called. Each button flag sets the visibility of the bar item noted here: btnSave controls
    ''' the find-panel toggle, btnSaveAs the auto-filter toggle and btnPrint the export item.
    ''' </summary>
    Sub New(Optional name As String = "Kodikos", Optional caption As String = "", Optional baras As String = "-1", Optional btnSave As Boolean = True, Optional btnSaveAs As Boolean = True, Optional btnPrint As Boolean = True, Optional Table As DevExpress.XtraEditors.LookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        formName = name
        If caption.Length > 0 Then
            Me.Text = caption
        End If
        tabelLista = Table
        isBaras = baras
        If btnSave Then
            FindPanelCheckItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelCheckItem.Visibility = BarItemVisibility.Never
        End If

        If btnSaveAs Then
            AutoFilterCheckItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterCheckItem.Visibility = BarItemVisibility.Never
        End If

        If btnPrint Then
            ExportButtonItem.Visibility = BarItemVisibility.Always
        Else
            ExportButtonItem.Visibility = BarItemVisibility.Never
        End If

    End Sub


    ''' <summary>
    ''' Table is the lookup editor that opened this form; refreshing it after close lets it show
    ''' rows added or changed here.
    ''' </summary>
    Private Sub RecordListForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If tabelLista IsNot Nothing Then
            GridHelper.RefreshLookUpValue(tabelLista)
        End If
    End Sub

    ''' <summary>
    ''' Yes commits the open editor and the current row first; if that row fails validation, or
    ''' changes remain after saving, closing is cancelled. Saving here passes False, so no reload
    ''' runs on a form that is closing. No closes and discards the changes; Cancel keeps the form
    ''' open. Any exception is swallowed, and the form then closes.
    ''' </summary>
    Private Sub RecordListForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If formClosingAllowed Then Return
            If GridHelper.HasPendingChangesOrDeletions(RecordGridView, deletedColumnNames) Then
                Dim rslt As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Ka ndryshime te paruajtura, a deshironi te ruani?"), TranslationModule.Translate("Ruaj ndryshimet"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If rslt = vbYes Then

                    RecordGridView.CloseEditor()
                    If RecordGridView.UpdateCurrentRow() Then
                        savingData(False)
                        If GridHelper.HasPendingChangesOrDeletions(RecordGridView, deletedColumnNames) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If

                ElseIf rslt = vbCancel Then
                    e.Cancel = True
                End If
            End If


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Must run after reload, because the KODKLAS column exists only once the grid has a data
    ''' source; if the column is absent, the exception is swallowed and the column keeps its default
    ''' editor.
    ''' </summary>
    Private Sub InitForm()
        Try
            ' The lookup's query is stored in Tag so the same text can be passed to the binding
            ' call and read back from the editor later.
            RepoChecked.Tag = "SELECT Id, " & DataAccess.FormatLabelText("KODKLAS", String.Empty, False) & " FROM KLIENT"
            GridHelper.BindRepositoryLookUpFromFile(RepoChecked, CStr(RepoChecked.Tag), "Id", "KODKLAS", String.Empty, False, 14)
            RecordGrid.RepositoryItems.Add(RepoChecked)
            RecordGridView.Columns("KODKLAS").ColumnEdit = RepoChecked
        Catch ex As Exception


        End Try


    End Sub
    ''' <summary>
    ''' The sender argument is ignored, and every call works on RecordGridView. If a named column is
    ''' missing, the exception skips every step after it, including the SASIa1 editor and the bold
    ''' headers.
    ''' </summary>
    Private Sub StyleGridView(sender As GridView)
        Try
            RecordGridView.Columns("Id").Width = 50
            RecordGridView.Columns("Kodi").Width = 100
            RecordGridView.Columns("SASIa1").Width = 80
            RecordGridView.Columns("SASIm1").Width = 100
            RecordGridView.Columns("vleraTvsh").Width = 100
            RecordGridView.Columns("vleraPaTvsh").Width = 90
            RecordGridView.Columns("vlera").Width = 80
            RecordGridView.Columns("numeroAktivitete").Width = 190
            RecordGridView.Columns("KODKLAS").Width = 90
            ' Creates the text editor given to SASIa1 with the two precision arguments (2, 2).
            RepoCheckedValue = GridHelper.CreatePrecisionTextEdit(2, 2)
            RecordGrid.RepositoryItems.Add(RepoCheckedValue)
            RecordGridView.Columns("SASIa1").ColumnEdit = RepoCheckedValue
            GridHelper.MakeColumnHeaderBold(RecordGridView, "Id")
            GridHelper.MakeColumnHeaderBold(RecordGridView, "Kodi")
        Catch
        End Try
    End Sub



    Private Sub RecordListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' On failure, the later steps of Load still run, because no Exit Sub follows the Close
            ' call.
            If Not MainMenuHelper.IsFeatureAllowed(213, "HistorySolbetor") Then

                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Licensuri i detyrueshem per te aksesuar dritaren e ") & CStr(213) & ". ORE Serial-i kontaktoje " & AppHelper.AppInfo, TranslationModule.Translate("Kufizim"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                formClosingAllowed = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 850, 490)

            ' A schema without Fields means no column layout can be applied, so the form closes
            ' before any data is loaded.
            tableInfo = DataAccess2.GetTableSchema(mainTableName)
            If tableInfo.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nuk ka te dhenat e tabeles "), TranslationModule.Translate("Kufizim"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue("Id", "Id", tableInfo)
            GridHelper.SetColumnLayoutValue("Kodi", "Kodi", tableInfo)
            GridHelper.SetColumnLayoutValue("SASIa1", "SASIa1", tableInfo)
            GridHelper.SetColumnLayoutValue("SASIm1", "SASIm1", tableInfo)
            GridHelper.SetColumnLayoutValue("vleraTvsh", "vleraTvsh", tableInfo)
            GridHelper.SetColumnLayoutValue("vleraPaTvsh", "vleraPaTvsh", tableInfo)
            ' Unlike the other mappings, the grid column "vlera" takes its layout from the schema
            ' entry "skad".
            GridHelper.SetColumnLayoutValue("vlera", "skad", tableInfo)
            GridHelper.SetColumnLayoutValue("KODKLAS", "KODKLAS", tableInfo)
            GridHelper.SetColumnLayoutValue("numeroAktivitete", "numeroAktivitete", tableInfo)

            selectMainTablesql = "SELECT * FROM " & mainTableName
            fillTexsqlMain = String.Empty
            mainTableId = "Id"
            ' The query used by reload is assembled from the base SELECT, the empty fill text and
            ' the id column name.
            selectLiketablesql = DataAccess.JoinNonEmpty(selectMainTablesql, fillTexsqlMain, mainTableId)

            reload()
            ' Applied after reload so the grid has columns to lay out; the change-tracking lists
            ' below are then sized from mainTableColumns as it stands.
            GridHelper.ApplyColumnLayout(RecordGridView, tableInfo, mainTableColumns)
            rowHandleChanged = DataAccess.CreateBlankStrings(mainTableColumns.Count)
            rowHandleChangedLike = DataAccess.CreateBlankStrings(mainTableColumns.Count)
            RecordGridView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers directly makes the find panel and the auto-filter row
            ' match the bar items' initial checked state.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)

            InitForm()
            StyleGridView(RecordGridView)
            Me.RecordGrid.ForceInitialize()
            ' "NDOLEJ" is the only value that skips focusing a row after loading.
            If isBaras <> "NDOLEJ" Then

                GridHelper.FocusRowByValue(RecordGridView, isBaras, formName)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's texts are translated even when loading
            ' failed partway.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The wait form is closed in Finally, and so also on the early exit and on errors. The
    ''' deletion list is cleared only after a new table is bound, because the old marks refer to
    ''' rows that are no longer shown.
    ''' </summary>
    Private Sub reload()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(selectLiketablesql, "Lista e Pagesave")
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            RecordGrid.DataSource = table
            deletedColumnNames.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub reload(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButtonItem.ItemClick
        reload()
    End Sub

    ''' <summary>
    ''' Only an explicit Yes continues; No, Cancel and closing the box all leave the rows untouched.
    ''' The selected rows are recorded in deletedColumnNames, which the save routine and the close
    ''' prompt then see.
    ''' </summary>
    Private Sub DeleteButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteButtonItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("A doni ta mbushni tabelen direkt me informacionin qe gjendet ne databaze?"),
                                                          TranslationModule.Translate("Jeni i sigurtë ?"),
                                                          MessageBoxButtons.YesNoCancel,
                                                          MessageBoxIcon.Question,
                                                          MessageBoxDefaultButton.Button2) <>
            Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, deletedColumnNames, formName)


        Catch
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Serves both the print-preview and the export items; both open the print preview.
    ''' </summary>
    Private Sub ExportButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewButtonItem.ItemClick, ExportButtonItem.ItemClick
        RecordGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelCheckItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked Then

            RecordGridView.OptionsFind.AllowFindPanel = True
            RecordGridView.OptionsFind.AlwaysVisible = True
            RecordGridView.ShowFindPanel()
        Else

            RecordGridView.OptionsFind.AllowFindPanel = False
            RecordGridView.OptionsFind.AlwaysVisible = False
            RecordGridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        ' Also called from Load with Nothing arguments to apply the initial checked state.
        RecordGridView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub

    Private Sub SaveButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButtonItem.ItemClick
        ' CloseEditor pushes the value being typed into the cell. UpdateCurrentRow then runs
        ' ValidateRow, and a False result means the row is invalid and nothing is saved.
        RecordGridView.CloseEditor()
        If RecordGridView.UpdateCurrentRow() Then
            savingData(True)
        End If
    End Sub

    ''' <summary>
    ''' The Save button is disabled for the whole save so it cannot start a second save, and Finally
    ''' re-enables it even after an error. The grid is reloaded only when the caller asks and the
    ''' save routine returns True; the close path passes False.
    ''' </summary>
    Private Sub savingData(reloadLista As Boolean)
        Try

            SaveButtonItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(
                                    Me,
                                    RecordGridView,
                                    mainTableName,
                                    selectMainTablesql,
                                    formName,
                                    tableInfo,
                                    mainTableColumns,
                                    rowHandleChanged,
                                    deletedColumnNames,
                                    Nothing, Nothing, True) Then
                If reloadLista Then
                    reload()
                End If
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveButtonItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordGridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles RecordGridView.CellValueChanged
    End Sub

    Private Sub RecordGridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog; the row stays invalid, so
        ' UpdateCurrentRow returns False to the save and close paths.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Id, Kodi and SASIa1 must be filled before a row can be committed; an exception here is
    ''' swallowed, and the row then passes.
    ''' </summary>
    Private Sub RecordGridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(View, "Id", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Kodi", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "SASIa1", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key uses the same confirmation and deletion path as the Delete toolbar item.
    ''' </summary>
    Private Sub RecordGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("A doni ta mbushni tabelen direkt me informacionin qe gjendet ne databaze?"),
                                                          TranslationModule.Translate("Jeni i sigurtë ?"),
                                                          MessageBoxButtons.YesNoCancel,
                                                          MessageBoxIcon.Question,
                                                        MessageBoxDefaultButton.Button2) <>
                    Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(RecordGridView, deletedColumnNames, formName)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveButtonItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteButtonItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        RecordGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        RecordGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordGridView.ClearSelection()
    End Sub

    Private Sub AddButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddButtonItem.ItemClick
        RecordGridView.AddNewRow()
    End Sub

    Private Sub RecordGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles RecordGridView.InitNewRow
        Try
            ' The new Id is one more than the largest existing Id, left-padded with zeros to at
            ' least four characters: a maximum of 41 gives "0042", and a maximum of 12345 gives
            ' "12346", since PadLeft never shortens.
            RecordGridView.SetRowCellValue(e.RowHandle, "Id", (GridHelper.GetMaxColumnValue(RecordGridView, "Id") + 1).ToString.PadLeft(4, "0"c))
            ' SASIa1 starts at 0.0 so the new row already meets the not-empty check in ValidateRow
            ' for that column.
            RecordGridView.SetRowCellValue(e.RowHandle, "SASIa1", 0.0)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the matching toolbar handler and its
    ''' checks.
    ''' </summary>
    Private Sub RecordListForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddButtonItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveButtonItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteButtonItem_ItemClick(Nothing, Nothing)

        End If
    End Sub

    Private Sub OpenButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenButtonItem.ItemClick
        Try
            ' Only one such owned window is kept: if it is already open it is activated instead.
            ' Otherwise the focused row's numeroAktivitete value, or -1 when it cannot be
            ' converted, is passed as the row to focus in the new CodeGridForm.
            If Not FormLauncher.ActivateOwnedForm(Me, "Shto lende hyrese") Then
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns("numeroAktivitete")), -1)

                Dim fr As New CodeGridForm("Id", String.Empty, CStr(selectedId), True, True, True, Nothing, RepoChecked)
                ' As an owned form, the new window closes and minimizes together with this form.
                Me.AddOwnedForm(fr)
                fr.Show()
            End If

        Catch

        End Try
    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        OpenButtonItem_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub RecordGridView_ShownEditor(sender As Object, e As EventArgs) Handles RecordGridView.ShownEditor
        Try
            ' A column whose Tag is an Integer has its text editor limited to that many
            ' characters; the sign is dropped, so a Tag of -30 allows 30 characters.
            If TypeOf (RecordGridView.FocusedColumn.Tag) Is Integer Then
                If TypeOf (RecordGridView.ActiveEditor) Is DevExpress.XtraEditors.TextEdit Then

                    Dim texteditProperties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(RecordGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    texteditProperties.MaxLength = CInt(Math.Abs(RecordGridView.FocusedColumn.Tag))
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Gabim ne leximin e limitit te karaktereve per kete fushe" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CopyValueButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CopyValueButtonItem.ItemClick
        Try
            Dim FocusedArtCod As String
            ' A row with no Id uses the placeholder text "pa zgjedhur" in the texts passed to the
            ' dashboard page.
            If RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns("Id")) Is DBNull.Value Then
                FocusedArtCod = "pa zgjedhur"
            Else
                FocusedArtCod = CStr(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns("Id")))
            End If

            ' The second argument joins the translated prefix with the focused row's Kodi; the
            ' third joins the fixed texts with the Id found above.
            FormLauncher.OpenDashboardPage(Me, String.Empty, CStr(TranslationModule.Translate("Apliko Filtra te Avancuar per kolonen") & RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns("Kodi"))), "Kodi Artikullin" & FocusedArtCod & "Ne Tabelen: Artikujt")

        Catch
        End Try
    End Sub

    Private Sub CopyValueMenuItem_Click(sender As Object, e As EventArgs) Handles CopyValueMenuItem.Click
        CopyValueButtonItem_ItemClick(Nothing, Nothing)
    End Sub
End Class
