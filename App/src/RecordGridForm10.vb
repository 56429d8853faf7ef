' Shows the rows of the articoli table in an editable DevExpress grid and keeps edits, new rows
' and deletions in the grid until the user saves. The constructor only stores the table, the key
' field, an optional Visualizza filter code and the toolbar options. Load then reads the table
' schema, builds the SQL line, fills the grid, applies the column layout and sets up the
' IdArticolo search editor, in that order. Save hands the grid, layout lists and deletion list to
' GridHelper.SaveModifiedGridRows. Closing asks about unsaved work, and once the form is closed it
' stores the window bounds and refreshes the caller's lookup if one was given.
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class RecordGridForm10

    Dim oggetto_wnd As LookUpEdit
    Dim oggetto_tabella As String
    ''' <summary>
    ''' Replaced on Load by the schema from DataAccess2.GetTableSchema; if its Fields is Nothing the
    ''' form closes before anything else is set up.
    ''' </summary>
    Dim form_aspetto_finestra As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its Count sizes the two blank-string lists built on
    ''' Load.
    ''' </summary>
    Dim form_aspetto_griglia As New Generic.List(Of String)
    ''' <summary>
    ''' Field name used to identify rows when deleting, saving and focusing; defaults to "Id".
    ''' </summary>
    Dim oggetto_key As String
    ''' <summary>
    ''' Load focuses the row whose key equals this value unless it is exactly "Id", so the default
    ''' "-1" still triggers a FocusRowByValue call.
    ''' </summary>
    Dim valore_ricerca As String
    ''' <summary>
    ''' Stays empty; it is passed both to JoinNonEmpty when the SQL line is built and to the save
    ''' helper.
    ''' </summary>
    Dim sqlsore As String
    Dim linea_sql As String
    Dim default_linea_sql As String
    Dim campo_ricerca As String
    Dim lista_cambiamenti As New Generic.List(Of String)
    Dim sqlfilter_elementi As New Generic.List(Of String)
    ''' <summary>
    ''' Filled by CollectAndDeleteSelectedRows, checked for pending work on close, handed to the
    ''' save helper and cleared by every FillDb.
    ''' </summary>
    Dim lista_cancellazioni As New Generic.List(Of String)
    Dim repEditSerch As New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' When non-empty it restricts the query to one Visualizza value, hides that column and is
    ''' written into each new row.
    ''' </summary>
    Dim _filtrocodice As String

    ''' <summary>
    ''' Stores arguments only; nothing is loaded until Load. The window title is replaced only for a
    ''' non-empty wndtitle, and the Id and filtro flags show or hide the find-panel and auto-filter
    ''' toggles.
    ''' </summary>
    Sub New(formtable As String, Optional filtercomplete As String = "Id", Optional wndtitle As String = "", Optional dosearch As String = "-1", Optional Id As Boolean = True, Optional filtro As Boolean = True, Optional inserisci As Boolean = True, Optional lookup As LookUpEdit = Nothing, Optional filtercodice As String = "")
        ' Init components
        InitializeComponent()

        oggetto_tabella = formtable

        oggetto_key = filtercomplete
        If wndtitle.Length > 0 Then Text = wndtitle
        oggetto_wnd = lookup

        valore_ricerca = dosearch

        _filtrocodice = filtercodice

        If Id Then bbiSerch.Visibility = BarItemVisibility.Always Else bbiSerch.Visibility = BarItemVisibility.Never
        If filtro Then bbFilter.Visibility = BarItemVisibility.Always Else bbFilter.Visibility = BarItemVisibility.Never
    End Sub


    ''' <summary>
    ''' Bounds are saved first, so a failing lookup refresh cannot prevent it; all errors are
    ''' ignored.
    ''' </summary>
    Private Sub GridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If oggetto_wnd IsNot Nothing Then GridHelper.RefreshLookUpValue(oggetto_wnd)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Yes commits the open cell and the current row, then saves without reloading; closing is
    ''' cancelled if the row fails validation or work is still pending after the save. Cancel keeps
    ''' the form open, and No closes it without saving.
    ''' </summary>
    Private Sub GridForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(gvArticoli, lista_cancellazioni) Then
                Dim _answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("I dati sono stati modificati, desideri salvarli ?"), TranslationModule.Translate("Modifiche in corso"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If _answer = DialogResult.Yes Then
                    gvArticoli.CloseEditor()
                    If gvArticoli.UpdateCurrentRow Then
                        ActionButtonSave(False)
                        If GridHelper.HasPendingChangesOrDeletions(gvArticoli, lista_cancellazioni) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf _answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub repEditSerch_Properties_PopupInitialize()
        Try
            ' The lookup shows rows where unvalido = 0, ordered by nome, with the key in column o
            ' and the display text Ricerca built from IdArticolo, nome, ragsociale and cs; the
            ' query is kept in Tag and read back for binding.
            repEditSerch.Tag = ("SELECT articoli.Id AS o, articoli.IdArticolo + " & DataAccess.DefaultBackgroundPath & " - " & DataAccess.DefaultBackgroundPath & " + articoli.nome + " & DataAccess.DefaultBackgroundPath & " - " & DataAccess.DefaultBackgroundPath & " + articoli.ragsociale + " & DataAccess.DefaultBackgroundPath & " - " & DataAccess.DefaultBackgroundPath & " + articoli.cs AS [Ricerca], articoli.nome AS [Prodotto], articoli.ragsociale AS [Produttore], articoli.Note FROM articoli ") & DataAccess.FormatLabelText("WHERE", "unvalido = 0", False) & " ORDER BY articoli.nome"

            GridHelper.BindSearchLookUpFromQuery(repEditSerch, repEditSerch.View, CStr(repEditSerch.Tag), "Ricerca", "o", String.Empty, True)
            griglia.RepositoryItems.Add(repEditSerch)
            ' Needs the grid columns to exist already, which is why Load calls this after FillDb
            ' and ApplyColumnLayout.
            gvArticoli.Columns("IdArticolo").ColumnEdit = repEditSerch
            repEditSerch.View.OptionsView.ShowAutoFilterRow = True
            repEditSerch.View.OptionsFind.AlwaysVisible = True
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Called directly from Load. Ricerca is hidden, and with a filter code every row shares one
    ''' Visualizza value, so that column is also hidden and removed from the customization form.
    ''' </summary>
    Private Sub gvArticoli_CustomerPopupFilter(g As GridView)
        Try
            gvArticoli.Columns("Ricerca").Visible = False
            gvArticoli.Columns("IdArticolo").Width = 150


            If _filtrocodice.Length > 0 Then
                gvArticoli.Columns("Visualizza").Visible = False
                gvArticoli.Columns("Visualizza").OptionsColumn.ShowInCustomizationForm = False
            End If
        Catch

        End Try
    End Sub

    Private Sub GridForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            FormLauncher.RestoreFormBounds(Me, 650, 600)
            form_aspetto_finestra = DataAccess2.GetTableSchema(oggetto_tabella)


            ' Without a schema no save could be built, so the form warns, closes and skips the
            ' rest of Load.
            If form_aspetto_finestra.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("non esiste aspetto finestra di default: nessuna modifica sarà accettata"), TranslationModule.Translate("Oggetti modificabili"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("IdArticolo", "ragsociale", form_aspetto_finestra)


            sqlsore = ""

            default_linea_sql = String.Empty
            campo_ricerca = "Ricerca"

            If _filtrocodice.Length > 0 Then
                ' Single quotes are doubled before the code is placed in the SQL text, so A'B
                ' becomes 'A''B'.
                default_linea_sql = " AND articoli.Visualizza = '" & _filtrocodice.Replace("'", "''") & "'"
            End If

            linea_sql = DataAccess.JoinNonEmpty(sqlsore, default_linea_sql, campo_ricerca)

            FillDb()
            GridHelper.ApplyColumnLayout(gvArticoli, form_aspetto_finestra, form_aspetto_griglia)


            ' Sized only after ApplyColumnLayout has filled form_aspetto_griglia, one blank entry
            ' per layout item.
            lista_cambiamenti = DataAccess.CreateBlankStrings(form_aspetto_griglia.Count)
            sqlfilter_elementi = DataAccess.CreateBlankStrings(form_aspetto_griglia.Count)
            gvArticoli.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers directly makes the find panel and the auto-filter row
            ' match the toggles' current checked states.
            FiltroSuOff(Nothing, Nothing)
            FiltroOFF(Nothing, Nothing)
            repEditSerch_Properties_PopupInitialize()
            gvArticoli_CustomerPopupFilter(gvArticoli)
            ' Forces the grid to finish building before the row search, so FocusRowByValue sees
            ' the loaded rows.
            griglia.ForceInitialize()
            If Not valore_ricerca = "Id" Then
                GridHelper.FocusRowByValue(gvArticoli, valore_ricerca, oggetto_key)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error or the early close, so the form is always translated.
            TranslationModule.TranslateForm(Me, barManager, Nothing)
        End Try
    End Sub


    Private Sub FillDb()
        Try
            ' The wait form is closed in Finally even if loading fails; in that case the previous
            ' DataSource stays in place.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before reloading because the collected keys refer to rows that the reload
            ' replaces.
            lista_cancellazioni.Clear()
            griglia.DataSource = DataAccess2.FillDataTable(linea_sql, "articoli")
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ActionButtonRefresh(sender As Object, e As ItemClickEventArgs) Handles bbReload.ItemClick
        FillDb()
    End Sub

    ''' <summary>
    ''' Also reached from the menu item and F7. The default button is the second one, so only an
    ''' explicit Yes deletes, and the collected keys wait in lista_cancellazioni for the next save.
    ''' </summary>
    Private Sub DeleteRowMenuItemm(sender As Object, e As ItemClickEventArgs) Handles bbDelete.ItemClick

        Try
            Dim _answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler cancellare la riga corrente ?"), TranslationModule.Translate("Cancellazione Riga"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If _answer = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(gvArticoli, lista_cancellazioni, oggetto_key)

            End If
        Catch

        End Try

    End Sub
    Private Sub ActionButtonPrintPdf(Sender As Object, e As ItemClickEventArgs) Handles bbPrint.ItemClick, bbsStampa.ItemClick
        gvArticoli.ShowPrintPreview()
    End Sub

    Private Sub FiltroSuOff(sender As Object, e As ItemClickEventArgs) Handles bbiSerch.CheckedChanged
        If bbiSerch.Checked Then
            gvArticoli.OptionsFind.AllowFindPanel = True
            gvArticoli.OptionsFind.AlwaysVisible = True
            gvArticoli.ShowFindPanel()
        Else
            gvArticoli.OptionsFind.AllowFindPanel = False
            gvArticoli.OptionsFind.AlwaysVisible = False
            gvArticoli.HideFindPanel()
        End If
    End Sub

    Private Sub FiltroOFF(sender As Object, e As ItemClickEventArgs) Handles bbFilter.CheckedChanged

        gvArticoli.OptionsView.ShowAutoFilterRow = bbFilter.Checked

    End Sub

    ''' <summary>
    ''' CloseEditor pushes the value of the active cell, and UpdateCurrentRow runs ValidateRow; the
    ''' save and reload happen only if the row is accepted.
    ''' </summary>
    Private Sub ActionButtonSaveClick(sender As Object, e As ItemClickEventArgs) Handles bbSave.ItemClick
        gvArticoli.CloseEditor()
        If gvArticoli.UpdateCurrentRow Then
            ActionButtonSave(True)
        End If
    End Sub

    ''' <summary>
    ''' The reload runs only when aggiorna is True and the helper reports success; the same success
    ''' also marks the RecordEditForm5 instance for a refresh.
    ''' </summary>
    Private Sub ActionButtonSave(aggiorna As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, gvArticoli, oggetto_tabella, sqlsore, oggetto_key, form_aspetto_finestra, form_aspetto_griglia, lista_cambiamenti, lista_cancellazioni, Nothing, Nothing, False) Then
                If aggiorna Then FillDb()
                ServiceRegistry.GetRecordEditForm5().MarkRefreshPending()
            End If
        Catch

        End Try
    End Sub

    Private Sub gvArticoli_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gvArticoli.InvalidRowException
        ' Suppresses the grid's built-in error message, so the outcome of a rejected row is left
        ' to ValidateRow and to the False result of UpdateCurrentRow.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub gvArticoli_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvArticoli.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' A row with an empty IdArticolo is rejected.
            GridHelper.ValidateColumnNotEmpty(view, "IdArticolo", e, True)
        Catch

        End Try
    End Sub

    Private Sub griglia_KeyDown(sender As Object, e As KeyEventArgs) Handles griglia.KeyDown
        ' Uses the same confirmation and deletion path as the toolbar button.
        If e.KeyCode = Keys.Delete Then
            Dim _answer As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sei sicuro di voler cancellare la riga corrente ?"), TranslationModule.Translate("Cancellazione Riga"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If _answer = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(gvArticoli, lista_cancellazioni, oggetto_key)
            End If
        End If
    End Sub

    Private Sub SaveMenuItem(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ActionButtonSaveClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        DeleteRowMenuItemm(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Like the toolbar button, this triggers InitNewRow, which fills in the filter code.
    ''' </summary>
    Private Sub AddNewRow3(sender As Object, e As EventArgs) Handles AddNewToolStripMenuItem.Click
        gvArticoli.AddNewRow()
    End Sub
    Private Sub SelTt(sender As Object, e As EventArgs) Handles selAll.Click
        gvArticoli.SelectAll()
    End Sub

    Private Sub AnnullaSeltt(sender As Object, e As EventArgs) Handles annullaSelAll.Click
        gvArticoli.ClearSelection()
    End Sub

    Private Sub AddNewRow(sender As Object, e As ItemClickEventArgs) Handles bbAddNew.ItemClick
        gvArticoli.AddNewRow()
    End Sub

    Private Sub gvArticoli_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles gvArticoli.InitNewRow
        Try
            If _filtrocodice.Length > 0 Then
                ' Stamping the filter code keeps a new row inside the filtered query, so it still
                ' appears after a reload.
                gvArticoli.SetRowCellValue(e.RowHandle, gvArticoli.Columns("Visualizza"), _filtrocodice)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs each time an IdArticolo search editor opens: it rebuilds the popup columns, hides the
    ''' first one (the o key column from the query) and resizes the popup to fit.
    ''' </summary>
    Private Sub ShowEditor(sender As Object, e As EventArgs) Handles gvArticoli.ShownEditor
        Dim view As GridView = sender

        If view.FocusedColumn.FieldName = "IdArticolo" AndAlso TypeOf view.ActiveEditor Is SearchLookUpEdit Then
            Dim editor As SearchLookUpEdit = view.ActiveEditor
            editor.Properties.PopulateViewColumns()
            editor.Properties.View.Columns(0).Visible = False
            editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            editor.Properties.View.BestFitColumns()
        End If
    End Sub

    Private Sub ApriArticolo_Click(sender As Object, e As EventArgs) Handles ApriArticolo.Click
        Dim _valore As Object = gvArticoli.GetRowCellValue(gvArticoli.FocusedRowHandle, "IdArticolo")
        ' A new row without an article yields Nothing or DBNull, and in that case no window opens;
        ' CInt needs a numeric value.
        If _valore Is Nothing OrElse IsDBNull(_valore) Then Return
        FormLauncher.OpenGridWindow(Me, CInt(_valore), Nothing, String.Empty, Nothing, False, Nothing)
    End Sub

#Region "Keyboard"
    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar button.
    ''' </summary>
    Private Sub GridForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddNewRow(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            ActionButtonSaveClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteRowMenuItemm(Nothing, Nothing)
        End If

    End Sub
#End Region
End Class
