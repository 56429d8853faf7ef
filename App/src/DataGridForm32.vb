' Shows the rows of one table in an editable DevExpress grid, loads them through
' DataAccess2.FillDataTable from the query in sqlSource, and writes changes back through
' GridHelper.SaveModifiedGridRows. Load must run first: it reads the table schema into
' columnLists, fills the grid, lays out the columns into columnNames and sizes emptyValues to
' match, and the save path reuses all three. Rows removed from the toolbar, the context menu or
' the Delete key have their keys held in deletedKeys until the next save, and every reload clears
' that list. On close the form offers to save pending work, stores its bounds, and refreshes any
' lookup editor or repository the caller passed in.
Imports DevExpress.XtraEditors.Repository
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm32
    ''' <summary>
    ''' Caller's lookup editor, or Nothing; refreshed through GridHelper.RefreshLookUpValue in
    ''' FormClosed only when supplied.
    ''' </summary>
    Private lookupEditor As LookUpEdit
    Private sourceFormName As String
    ''' <summary>
    ''' Schema of sourceFormName from DataAccess2.GetTableSchema; stays Nothing until Load, and Load
    ''' stops early when its Fields are Nothing.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout in Load and passed to the save; its count sizes
    ''' emptyValues and emptyValues2.
    ''' </summary>
    Dim columnNames As New List(Of String)
    Dim firstField As String
    ''' <summary>
    ''' Key column name from the constructor, "Id" by default; used to focus the starting row, to
    ''' collect deleted keys and in the save.
    ''' </summary>
    Dim keyField As String
    Dim layoutKey As String = "ID"
    ''' <summary>
    ''' Key of the row to focus after loading; the value "-1" means no row is focused.
    ''' </summary>
    Dim focusValue As String
    ''' <summary>
    ''' Query text passed to DataAccess2.FillDataTable and to the save; Load builds one from the
    ''' schema only when this is empty.
    ''' </summary>
    Dim sqlSource As String = "TAB_LOKCOD"
    Dim emptyValues As New List(Of String)
    Dim emptyValues2 As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid, waiting for the next save; CaricaGrid1 clears it, so a
    ''' reload drops pending deletions.
    ''' </summary>
    Dim deletedKeys As New List(Of String)
    ''' <summary>
    ''' Built in grid_KeyDown and set as the ID_LOKCOD column editor; also handed to
    ''' RecordEditorForm4.
    ''' </summary>
    Dim lookupRepository As New RepositoryItemLookUpEdit
    Dim externalLookupRepository As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the feature check in Load fails, so FormClosing closes without the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim skipClosePrompt As Boolean = False

    ''' <summary>
    ''' Menu LOKCODE(X2)
    ''' </summary>
    ''' <param name="FormName">Nome della Form 'tabella' </param>
    ''' <param name="IdColonna">Per ora posto di default 'Id', ma è possibile metterne uno personalizzato passando la nuova colonna primaria</param>
    ''' <param name="formText">Nome della form </param>
    ''' <param name="idValue">Id della form</param>
    Public Sub New(ByVal FormName As String, Optional ByVal IdColonna As String = "Id", Optional ByVal formText As String = "",
                   Optional ByVal idValue As String = "-1", Optional ByVal firstColumnId As Boolean = True,
                   Optional ByVal firstColumnIdEnable As Boolean = True, Optional ByVal enableIdDefault As Boolean = True,
                   Optional ByVal lookupe As LookUpEdit = Nothing, Optional ByVal lookupe_REP As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()

        sourceFormName = FormName
        keyField = IdColonna
        Me.Text = formText
        lookupEditor = lookupe
        externalLookupRepository = lookupe_REP
        focusValue = idValue

        ' Only the bar item's visibility is set here; the find panel itself follows the item's
        ' Checked state in BarSubItem1_CheckedChanged.
        If firstColumnId = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never

        If firstColumnIdEnable = True Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else : AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' The caller's lookup editor and repository are reloaded after the close, each only when it is
    ''' not Nothing.
    ''' </summary>
    Private Sub MasterCodeLOK_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If lookupEditor IsNot Nothing Then GridHelper.RefreshLookUpValue(lookupEditor)
        If externalLookupRepository IsNot Nothing Then GridHelper.InitLookUpRepository(externalLookupRepository)
    End Sub

    Private Sub MasterCodeLOK_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If skipClosePrompt Then Exit Sub
            ' Edited rows or entries in deletedKeys trigger the prompt; No closes without saving,
            ' Cancel keeps the form open.
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Ci sono modifiche non salvate, vuoi salvarle prima di chiudere?"), TranslationModule.Translate("Salva modifiche"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' Commits the value still in the cell editor so it is part of the row before
                    ' the save.
                    GridView.CloseEditor()
                    ' If the row fails validation, UpdateCurrentRow returns False and nothing is
                    ' saved; the close is then cancelled.
                    If GridView.UpdateCurrentRow() Then aggiornaDs(False) Else e.Cancel = True
                    ' Checked again after the save: if anything is still pending, the close is
                    ' cancelled instead of dropping that work.
                    If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the ID_LOKCOD lookup: the Tag holds the quoted label text, the repository is bound
    ''' from that source with the fields ID and x2_NomeTabella, registered with the grid and set as
    ''' the column's editor. Load calls it after the data is bound, so the column exists.
    ''' </summary>
    Private Sub grid_KeyDown()

        Try
            lookupRepository.Tag = "'" & DataAccess.FormatLabelText("nomecod", String.Empty, False) & "'"
            GridHelper.BindRepositoryLookUpFromFile(lookupRepository, CStr(lookupRepository.Tag), "ID", "x2_NomeTabella", String.Empty, False, &HE)

            Me.Grid.RepositoryItems.Add(lookupRepository)

            ' A missing column throws here; the empty Catch then leaves the column with its
            ' default editor.
            GridView.Columns("ID_LOKCOD").ColumnEdit = lookupRepository

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ImpostaGrid1(ByVal gw3 As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            ' Applies column widths stored under layoutKey to the form's grid.
            GridHelper.ApplyColumnWidths(Grid, GridView, Me, layoutKey, False, False)

        Catch ex As Exception
        End Try
    End Sub


    Private Sub MasterCodeLOK_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 58 gate: when refused, the wait form is closed, a message is shown and the
            ' form is closed without the save prompt.
            If Not MainMenuHelper.IsFeatureAllowed(58, "X2LOK") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Funzione non abilitata per lo stato: ") & 58 & "- Chiudere e aprire nuovamente il Sistema " & AppHelper.AppInfo, TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosePrompt = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 550, 500)

            ' The schema comes first because the layout values, the column layout and the save all
            ' read columnLists.
            columnLists = DataAccess2.GetTableSchema(sourceFormName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Errore durante il caricamento delle informazioni, operazione non completata."), TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' These column layout values are set on the schema before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue("CODICE_LOKHER", "img", columnLists)
            GridHelper.SetColumnLayoutValue("ID_LOKCOD", "x2_NomeTabella", columnLists)

            If sqlSource.Length = 0 Then sqlSource = SqlClauseBuilder.BuildArrayValueList(sourceFormName, columnLists.Fields, True)
            CaricaGrid1()

            ' Layout runs after the data is bound so the grid columns exist; the first column is
            ' then hidden.
            GridHelper.ApplyColumnLayout(GridView, columnLists, columnNames)
            GridView.Columns(0).Visible = False

            ' One blank string per laid-out column, e.g. 5 columns give 5 entries; emptyValues is
            ' passed to the save.
            emptyValues = DataAccess.CreateBlankStrings(columnNames.Count)
            emptyValues2 = DataAccess.CreateBlankStrings(columnNames.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing so the find panel and auto-filter row match the bar items'
            ' starting Checked state; both handlers read only the bar items.
            BarSubItem1_CheckedChanged(Nothing, Nothing)
            barCheckItem1_CheckedChanged(Nothing, Nothing)

            grid_KeyDown()
            ImpostaGrid1(GridView)

            ' Builds the grid's rows now so the row to focus can be found.
            Grid.ForceInitialize()

            ' Example: idValue "12" focuses the row whose keyField value is 12; the default "-1"
            ' skips this.
            If Not focusValue = "-1" Then
                GridHelper.FocusRowByValue(GridView, focusValue, keyField)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, &H2710)
        Finally
            ' In Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid: deletedKeys is emptied and any unsaved edits are replaced by the new
    ''' DataTable. The wait form is closed in Finally so it does not stay open on error.
    ''' </summary>
    Private Sub CaricaGrid1()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            Grid.DataSource = DataAccess2.FillDataTable(sqlSource, "Table")

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        CaricaGrid1()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes goes on; No, Cancel or closing the box exits.
            If Not XtraMessageBox.Show(TranslationModule.Translate("Premendo Conferma tutti i filtri di ricerca verranno cancellati, vuoi continuare?"), TranslationModule.Translate("Annulla la ricerca"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If
            ' Selected rows go to the helper together with deletedKeys, which both the save and
            ' the close check read.
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintPreview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub BarSubItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub barCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' If UpdateCurrentRow returns False because ValidateRow rejected the row, nothing is saved.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() Then
            aggiornaDs(True)
        End If
    End Sub

    Private Sub aggiornaDs(ByVal ChiudiForm As Boolean)
        Try

            ' Passes the grid, schema, columns, blank values and pending deletions to the helper;
            ' errors are swallowed here, so FormClosing checks for pending work again afterwards.
            GridHelper.SaveModifiedGridRows(Me, GridView, sourceFormName, sqlSource, keyField, columnLists, columnNames, emptyValues, deletedKeys, Nothing, Nothing, False)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgVett_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own message for an invalid row; the column errors set in
        ' ValidateRow mark the problem instead.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' A row is invalid when CODICE_LOKHER is empty or null, or ID_LOKCOD is null or 0; e.g. a new
    ''' row with a code but no lookup choice fails on ID_LOKCOD.
    ''' </summary>
    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim gw = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            column = gw.Columns("CODICE_LOKHER")
            ' A missing column ends the check early, keeping whatever e.Valid was set to so far.
            If column Is Nothing Then Exit Sub
            Dim val As String = Convert.ToString(gw.GetRowCellValue(e.RowHandle, column))
            If val.Length = 0 Then
                e.Valid = False
                gw.SetColumnError(column, TranslationModule.Translate("Inserisci un codice valido"))
            End If

            column = gw.Columns("ID_LOKCOD")
            If column Is Nothing Then Exit Sub

            Dim id As Integer = 0
            ' CInt throws on a non-numeric value; the empty Catch then leaves e.Valid as set by
            ' the first check.
            If Not gw.GetRowCellValue(e.RowHandle, column) Is DBNull.Value Then id = CInt(gw.GetRowCellValue(e.RowHandle, column))
            If id = 0 Then
                e.Valid = False
                gw.SetColumnError(column, TranslationModule.Translate("Inserisci un codice valido"))
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgVett_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Same confirmation and deletion as DeleteItem_ItemClick, for the Delete key pressed on
        ' the grid.
        If e.KeyCode = Keys.Delete Then
            If Not XtraMessageBox.Show(TranslationModule.Translate("Premendo Conferma tutti i filtri di ricerca verranno cancellati, vuoi continuare?"), TranslationModule.Translate("Annulla la ricerca"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
        End If
    End Sub

    Private Sub AggiornaMasterCode_Click(sender As Object, e As EventArgs) Handles ContextSaveMenu.Click
        BarButtonItem1_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteMenu_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenu.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub InserisciLinea_Click(sender As Object, e As EventArgs) Handles ContextAddMenu.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelezionaTutto_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenu.Click
        GridView.SelectAll()
    End Sub

    Private Sub DeSelezionaTutto_Click(sender As Object, e As EventArgs) Handles ContextClearMenu.Click
        GridView.ClearSelection()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub BarButtonItem4_ItemClick_1(sender As Object, e As EventArgs) Handles ContextNewWindowMenu.Click
        Try
            ' A new RecordEditorForm4 is opened only when ActivateOwnedForm returns False; it is
            ' owned by this form and shares lookupRepository.
            If Not FormLauncher.ActivateOwnedForm(Me, "Nessuna Riga da Aprire") Then
                Dim f As New RecordEditorForm4("ID", String.Empty, keyField, True, True, True, Nothing, lookupRepository)
                Me.AddOwnedForm(f)
                f.Show()
            End If
        Catch ex As Exception
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the matching toolbar handler.
    ''' </summary>
    Private Sub DataGridForm32_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F5 Then
            BarButtonItem4_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            BarButtonItem1_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub BarButtonItem4_ItemClick_2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles EditValueItem.ItemClick
        Call BarButtonItem4_ItemClick_1(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ContextEditValueMenu.Click
        Try
            ' A focused row that is missing or has a non-numeric ID throws, and the Catch shows
            ' the message.
            Dim dataRowSelected As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            Dim num As Integer = CInt(dataRowSelected("ID"))
            Dim defaultText As String = TranslationModule.Translate("Inserisci l'ID slegare questo codice da qualsiasi attività")
            Dim msg As String = InputBox(TranslationModule.Translate("Inserisci il Identificativo a cui vuoi copiare i dati dal codice corrente. ATTENZIONE senza cambiamenti reciproci! "), TranslationModule.Translate("Copia Dati da codice a Id"), defaultText, 300, 300)
            ' Empty input, which is also what Cancel returns, or the unchanged default text
            ' aborts.
            If msg.Length = 0 OrElse msg = defaultText Then Exit Sub
            Dim comando As New List(Of String)
            ' Single quotes are doubled in both values so they stay inside the SQL string
            ' literals; this statement goes in DataAccess.ControlTypeName, the second one in the
            ' comando list, and both reach ExecuteSqlBatch.
            DataAccess.ControlTypeName = "UPDATE TAB_LOKCOD SET ID_LOKCOD = '" & msg.Replace("'", "''") & "' WHERE x2_codice = '" & Convert.ToString(dataRowSelected("ID_LOKCOD")).Replace("'", "''") & "'"
            comando.Add("UPDATE X2_In_Attivita SET ID_LOKCOD = " & num.ToString() & ";")

            ' A non-zero result reloads the grid, which also clears deletedKeys.
            If DataAccess2.ExecuteSqlBatch(Me, DataAccess.ControlTypeName, True, comando, 0, Nothing, String.Empty, Nothing, True) <> 0 Then
                CaricaGrid1()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub View_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try

            ' A column whose Tag is an Integer sets the editor's maximum text length; Abs makes a
            ' negative Tag count too, e.g. -20 and 20 both allow 20 characters.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso (TypeOf GridView.ActiveEditor Is TextEdit) Then

                Dim ActiveEditor As TextEdit = CType(GridView.ActiveEditor, TextEdit)
                ActiveEditor.Properties.MaxLength = Abs(GridView.FocusedColumn.Tag)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("FUNZIONE CONTROLLO TESTO Error: " & ex.Message.ToString, &H2710)
        End Try
    End Sub

End Class
