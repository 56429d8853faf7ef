' Shows the Primanota rows whose Id is listed in tmp_stamperecon in a DevExpress grid, lets the
' user change the date and the two amount columns, and saves each modified row by running
' generated SQL script lines as one batch. Load checks feature access, reads the table schema,
' sets the column layout, loads the data through apriGridRapido and then applies the layout.
' Saving always follows the same path: close the editor, commit the current row, then
' manageUpdateData collects the IdSistema values of modified rows, builds ScriptSql from them and
' runs it. ScriptSql and ListKeysDelete are form-level state that is rebuilt on every save.
' Closing offers to save pending changes unless ChiusuraForzata is set.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataEditForm

#Region "Dichiarazioni"
    Private lkp As DevExpress.XtraEditors.LookUpEdit
    Private tb As String
    ''' <summary>
    ''' Filled by GetTableSchema in Load; a Nothing Fields collection means the schema could not be
    ''' read and the form closes.
    ''' </summary>
    Private TbCols As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes the two blank lists created after the layout is
    ''' applied.
    ''' </summary>
    Private ColonneP As New List(Of String)
    Private FormaDaAprire As String
    Private TbKeyField As String
    Private CampoRitorno As String
    Private FunzionedaRichiamare As String
    Private QueryParte1 As String
    Private QueryCompleta As String
    Private QueryParte2 As String
    Private QueryParte3 As String
    Private ColonneCursoreFinale As New List(Of String)
    Private TipoCursoreFinale As New List(Of String)
    ''' <summary>
    ''' Cleared on every reload and passed to HasPendingChangesOrDeletions when the form closes.
    ''' </summary>
    Private ColonneModificate As New List(Of String)
    Private scrittura As New List(Of String)
    Private ModulAsync As New List(Of String)

    Private RepoLkpFormelaz As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private RepoLkpTipoArt As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private RepoLkpTipoCons As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Private RepositoryNum7Dici As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' Script lines for a single save; manageUpdateData clears it before each save, so lines left
    ''' by a failed attempt never carry over.
    ''' </summary>
    Private ScriptSql As New List(Of String)
    ''' <summary>
    ''' Holds the IdSistema values of modified rows; it is replaced with the result of
    ''' getIdselezionate on each save.
    ''' </summary>
    Private ListKeysDelete As New List(Of Integer)
    ''' <summary>
    ''' Set only when the feature check in Load fails, so FormClosing closes without asking to save.
    ''' </summary>
    Private ChiusuraForzata As Boolean = False
#End Region

    ''' <summary>
    ''' The value "-1" for NomeFunzionedaRichiamare means no row is focused after loading.
    ''' DeleteVisible controls the find-panel toggle and InsertVisible controls the auto-filter
    ''' toggle.
    ''' </summary>
    Public Sub New(ByVal TabellaDaAprire As String, Optional ByVal KeyValueField As String = "Id", Optional ByVal TestoTitolo As String = "", Optional ByVal NomeFunzionedaRichiamare As String = "-1", Optional ByVal DeleteVisible As Boolean = True, Optional ByVal InsertVisible As Boolean = True, Optional ByVal ConfirmSaveDataVisible As Boolean = True, Optional ByVal lookupEdit As DevExpress.XtraEditors.LookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        Me.tb = TabellaDaAprire
        Me.TbKeyField = KeyValueField
        ' An empty title keeps the caption set in the designer.
        If Not TestoTitolo.Length = 0 Then Me.Text = TestoTitolo
        Me.lkp = lookupEdit
        Me.FunzionedaRichiamare = NomeFunzionedaRichiamare

        If DeleteVisible = True Then
            Me.BarCheckItemValori.Visibility = BarItemVisibility.Always
        Else
            Me.BarCheckItemValori.Visibility = BarItemVisibility.Never
        End If
        If InsertVisible = True Then
            Me.BarCheckItemFiltri.Visibility = BarItemVisibility.Always
        Else
            Me.BarCheckItemFiltri.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Refreshes the caller's lookup so it picks up any edits made here.
        If Not lkp Is Nothing Then GridHelper.RefreshLookUpValue(lkp)
    End Sub

    Private Sub FormSimpleAttach_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ChiusuraForzata = True Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(GridView1, Me.ColonneModificate) Then
                ' The default button is the second one (No), so pressing Enter discards the
                ' changes.
                Dim dialogresult As Integer = XtraMessageBox.Show(TranslationModule.Translate("dati modificati vuoi salvarli"), TranslationModule.Translate("dati modificati"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dialogresult = System.Windows.Forms.DialogResult.Yes Then
                    GridView1.CloseEditor()
                    ' If the current row fails validation, the close is cancelled so the user can
                    ' correct it. No reload is requested because the form is closing.
                    If GridView1.UpdateCurrentRow Then manageUpdateData(False) Else e.Cancel = True
                ElseIf dialogresult = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Works on GridView1 directly. A missing column throws and is swallowed, and every step after
    ''' it is skipped.
    ''' </summary>
    Private Sub createFormScrittureParlanteConti(ByVal grid As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView1.Columns("Id").Caption = "N. Record"
            GridView1.Columns("Causale").Caption = "Causale movimento"
            GridView1.Columns("IdSistema").Visible = False
            GridView1.Columns("Id").Width = 80
            GridView1.Columns("Id").OptionsColumn.AllowEdit = False
            GridView1.Columns("Causale").Width = 280
            GridView1.Columns("Causale").OptionsColumn.AllowEdit = False
            GridView1.Columns("Prima Data").Width = 80
            GridView1.Columns("Prima Lingua").Width = 80
            GridView1.Columns("Seconda Lingua").Width = 80
            ' The precision editor is added to the grid's repository before the two amount columns
            ' use it.
            RepositoryNum7Dici = GridHelper.CreatePrecisionTextEdit(FormLauncher.DiscountPrecision, 2)
            Me.GridControl1.RepositoryItems.Add(RepositoryNum7Dici)
            GridView1.Columns("Prima Lingua").ColumnEdit = RepositoryNum7Dici
            GridView1.Columns("Seconda Lingua").ColumnEdit = RepositoryNum7Dici
        Catch
        End Try

    End Sub

    Private Sub DataEditForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' If the feature is not allowed, the splash is closed, an error is shown and the form
            ' is closed with ChiusuraForzata set.
            If MainMenuHelper.IsFeatureAllowed(187, "Primanota") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("leconnessionianr") & 187 & "mancante" & AppHelper.AppInfo, TranslationModule.Translate("errore nel caricamento"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ChiusuraForzata = True
                Me.Close()
                Exit Sub
            End If
            FormLauncher.RestoreFormBounds(Me, 580, 600)
            TbCols = DataAccess2.GetTableSchema(tb)
            If TbCols.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("visualizza pri err"), TranslationModule.Translate("errore nel caricamento"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Defaults the bar date to today; ApplicaARigaExecute copies this value into the rows.
            Me.BarEditItemVisualizzaConti.EditValue = AppHelper.GetTodayShortDate()

            GridHelper.SetColumnLayoutValue("Id", "N. Record", TbCols)
            GridHelper.SetColumnLayoutValue("Causale", "Causale movimento", TbCols)
            GridHelper.SetColumnLayoutValue("Prima Data", "Data", TbCols)
            GridHelper.SetColumnLayoutValue("Prima Lingua", "Prima lingua", TbCols)
            GridHelper.SetColumnLayoutValue("Seconda Lingua", "Seconda lingua", TbCols)

            ' Id and Causale are taken out of the stored layout; createFormScrittureParlanteConti
            ' sets their captions and widths directly.
            GridHelper.RemoveColumnLayoutEntry("Id", TbCols)
            GridHelper.RemoveColumnLayoutEntry("Causale", TbCols)

            QueryParte1 = "Primanota.*"
            QueryParte2 = "Primanota"
            QueryParte3 = "Causale"
            ' The three parts are combined by JoinNonEmpty into the select used by apriGridRapido.
            QueryCompleta = DataAccess.JoinNonEmpty(QueryParte1, QueryParte2, QueryParte3)
            ' Data is loaded before the layout is applied, so the columns generated from the data
            ' source already exist.
            apriGridRapido()

            GridHelper.ApplyColumnLayout(Me.GridView1, TbCols, ColonneP)
            ' Both lists get one blank entry per column in ColonneP.
            ColonneCursoreFinale = DataAccess.CreateBlankStrings(ColonneP.Count)
            TipoCursoreFinale = DataAccess.CreateBlankStrings(ColonneP.Count)

            GridView1.OptionsView.ColumnAutoWidth = True
            GridHelper.FormatNumericColumnDecimals(Me.GridView1, "Prima Lingua", 2)
            GridHelper.FormatNumericColumnDecimals(Me.GridView1, "Seconda Lingua", 2)
            GridHelper.AddFooterSummary(Me.GridView1, "Prima Lingua", String.Empty, 2)
            GridHelper.AddFooterSummary(Me.GridView1, "Seconda Lingua", String.Empty, 2)

            ' Calling the handlers directly makes the grid match the initial checked state of both
            ' bar items.
            BarCheckItemValori_CheckedChanged(Nothing, Nothing)
            BarCheckItemFiltri_CheckedChanged(Nothing, Nothing)

            createFormScrittureParlanteConti(Me.GridView1)

            ' Forces the grid to create its rows so FocusRowByValue can find the requested key.
            GridControl1.ForceInitialize()

            If FunzionedaRichiamare <> "-1" Then GridHelper.FocusRowByValue(Me.GridView1, FunzionedaRichiamare, TbKeyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading fails, so the form is always translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid with the filter restricting Primanota.Id to the IdRow values in
    ''' tmp_stamperecon. ColonneModificate is reset first. A failed query is swallowed and the
    ''' previous data source stays. The wait form is always closed in Finally.
    ''' </summary>
    Private Sub apriGridRapido()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ColonneModificate.Clear()
            GridControl1.DataSource = DataAccess2.FillDataTable(QueryCompleta, "where Primanota.Id in(Select tmp_stamperecon.IdRow from tmp_stamperecon)")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ApriMovimentoBarButtonItemExecute(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAggiorna.ItemClick
        apriGridRapido()
    End Sub

    Private Sub BarStampaExecute(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick, BarButtonItemStampa.ItemClick
        GridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Checked shows a permanent find panel; unchecked disables and hides it.
    ''' </summary>
    Private Sub BarCheckItemValori_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemValori.CheckedChanged
        If BarCheckItemValori.Checked = True Then
            Me.GridView1.OptionsFind.AllowFindPanel = True
            Me.GridView1.OptionsFind.AlwaysVisible = True
            Me.GridView1.ShowFindPanel()
        Else
            Me.GridView1.OptionsFind.AllowFindPanel = False
            Me.GridView1.OptionsFind.AlwaysVisible = False
            Me.GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItemFiltri_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemFiltri.CheckedChanged
        Me.GridView1.OptionsView.ShowAutoFilterRow = BarCheckItemFiltri.Checked
    End Sub

    ''' <summary>
    ''' Walks the data rows by index from 0 to DataRowCount - 1 and collects IdSistema only for rows
    ''' in the Modified state; added and deleted rows are skipped. For example, if only row 1 is
    ''' modified and its IdSistema is 42, the result is {42}. On an exception it returns Nothing.
    ''' </summary>
    Private Function getIdselezionate() As List(Of Integer)
        Dim indice As Integer
        Try
            Dim Rowrec As System.Data.DataRow
            Dim vetorReturn As New List(Of Integer)
            Dim ultimarighe As Integer = GridView1.DataRowCount - 1
            For indice = 0 To ultimarighe
                Rowrec = GridView1.GetDataRow(indice)
                If Not Rowrec.RowState = DataRowState.Unchanged Then
                    If Rowrec.RowState = DataRowState.Modified Then
                        vetorReturn.Add(AppHelper.ToInt32Safe(GridView1.GetRowCellValue(indice, GridView1.Columns.ColumnByFieldName("IdSistema"))))
                    End If
                End If
            Next
            Return vetorReturn
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds one script line per key. With tb "Primanota" and key 42, the line is "EXEC DeleteTable
    ''' Primanota;42".
    ''' </summary>
    Private Sub CreaTbEliminataMovimenti()
        Try
            Dim conta As Integer
            For conta = 0 To ListKeysDelete.Count - 1
                ' If ListKeysDelete is Nothing, reading Count throws, the exception is caught and
                ' no lines are added.
                ScriptSql.Add("EXEC DeleteTable " & tb & ";" & ListKeysDelete(conta))
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds one line per key in ListKeysDelete, in the same format as CreaTbEliminataMovimenti.
    ''' </summary>
    Private Sub CreaTbinsert()
        Try
            Dim conta As Integer
            For conta = 0 To ListKeysDelete.Count - 1
                ScriptSql.Add("EXEC DeleteTable " & tb & ";" & ListKeysDelete(conta))
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' For each modified row, reads IdSistema, both amounts and the date and appends a script line.
    ''' A conversion failure, such as CDec on a null amount, returns False. Lines added before the
    ''' failure stay in ScriptSql, but the script is not run.
    ''' </summary>
    Private Function ControllareCampiObbligatori() As Boolean
        Dim indice As Integer
        Try
            Dim Rowrec As System.Data.DataRow
            Dim ultimarighe As Integer = GridView1.DataRowCount - 1
            For indice = 0 To ultimarighe
                Rowrec = GridView1.GetDataRow(indice)
                If Not Rowrec.RowState = DataRowState.Unchanged Then
                    If Rowrec.RowState = DataRowState.Modified Then
                        Dim riga As Integer = CInt(GridView1.GetRowCellValue(indice, GridView1.Columns.ColumnByFieldName("IdSistema")))
                        Dim totaledare As Decimal = CDec(GridView1.GetRowCellValue(indice, GridView1.Columns.ColumnByFieldName("Prima Lingua")))
                        Dim totaleavere As Decimal = CDec(GridView1.GetRowCellValue(indice, GridView1.Columns.ColumnByFieldName("Seconda Lingua")))
                        Dim primaData As String = CStr(GridView1.GetRowCellValue(indice, GridView1.Columns.ColumnByFieldName("Prima Data")))
                        ' The date goes through SwapDayMonthFormat and the amounts through
                        ' NormalizeDecimalPoint before they are placed in the line.
                        ScriptSql.Add("EXEC DeleteTable " & tb & " " & AppHelper.SwapDayMonthFormat(primaData) & " Dare " & AppHelper.NormalizeDecimalPoint(CStr(totaledare)) & " Avere " & AppHelper.NormalizeDecimalPoint(CStr(totaleavere)) & " Id " & riga)
                    End If

                End If

            Next

            Return True

        Catch
            Return False

        End Try
    End Function

    Private Sub SalvaBarButtonItemExecute(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSalva.ItemClick
        GridView1.CloseEditor()
        ' UpdateCurrentRow returns False when ValidateRow rejects the row, and then nothing is
        ' saved.
        If GridView1.UpdateCurrentRow Then manageUpdateData(True)
    End Sub

    Private Sub manageUpdateData(ByVal ricarica As Boolean)
        Try
            ' Disables the button while saving. The Finally block re-enables it even on the early
            ' Exit Sub.
            BarButtonItemSalva.Enabled = False
            ScriptSql.Clear()
            ListKeysDelete.Clear()
            ListKeysDelete = getIdselezionate()
            CreaTbEliminataMovimenti()
            If Not ControllareCampiObbligatori() Then Exit Sub
            CreaTbinsert()
            ' Runs the whole ScriptSql batch. The grid reloads only when the batch succeeds and a
            ' reload was requested.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, ScriptSql, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If ricarica Then apriGridRapido()
            End If
        Catch
        Finally
            BarButtonItemSalva.Enabled = True
        End Try
    End Sub

    Private Sub GridView1_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' Suppresses the default error dialog for invalid rows; the column errors set in
        ' ValidateRow remain visible on the row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Prima Data and both amount columns must all be filled for a row to be committed.
            GridHelper.ValidateColumnNotEmpty(view, "Prima Data", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Prima Lingua", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Seconda Lingua", e, True)
        Catch
        End Try
    End Sub

    Private Sub ToolStripMenuItemSelziona_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemSelziona.Click
        ' The context-menu entry follows the same save path as the bar button.
        SalvaBarButtonItemExecute(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItemSeleazionaTutto_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemSeleazionaTutto.Click
        GridView1.SelectAll()
    End Sub

    Private Sub ToolStripMenuItemDeSelezionaTutto_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDeSelezionaTutto.Click
        GridView1.ClearSelection()
    End Sub

    Private Sub AggiungiRigaExecute(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        GridView1.AddNewRow()
    End Sub

    Private Sub gvPrinc_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridView1.InitNewRow
    End Sub

    ''' <summary>
    ''' F6 saves through the same path as the bar button.
    ''' </summary>
    Private Sub gvPrinc_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F6 Then
            SalvaBarButtonItemExecute(Nothing, Nothing)
        End If
    End Sub

    Private Sub ApplicaSingoloValore(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemApplica.ItemClick
        Try
            ' Only Yes applies the value; No, Cancel and Enter (default No) leave the rows
            ' unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate("sicuro di voler applicare"), TranslationModule.Translate("applicazione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ApplicaARigaExecute()
            Else
                Exit Sub
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the bar date into Prima Data of every data row. This marks those rows as Modified, so
    ''' the next save includes all of them.
    ''' </summary>
    Private Sub ApplicaARigaExecute()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim ColonnaRif As DevExpress.XtraGrid.Columns.GridColumn
            ColonnaRif = GridView1.Columns.ColumnByFieldName("Prima Data")

            ' BeginUpdate stops repainting during the loop; EndUpdate in Finally restores it even
            ' after an error.
            GridControl1.BeginUpdate()
            Dim indice As Integer

            For indice = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(indice, ColonnaRif, BarEditItemVisualizzaConti.EditValue)
            Next

        Catch
        Finally
            GridControl1.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ToolStripMenuItemVisualizzaMovimenti_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVisualizzaMovimenti.Click
        GridView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.DoubleClick
        Try
            ' Opens the search for the IdSistema of the focused row; any failure is swallowed.
            FormLauncher.OpenGridSearch(Me, CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("IdSistema"))), GridControl1, String.Empty, Nothing, False, Nothing, GridView1, Nothing, Nothing)
        Catch
        End Try
    End Sub

End Class
