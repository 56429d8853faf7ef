' Editing form for the rows of the modalita_clienti table, shown in a DevExpress grid with toolbar
' and context-menu commands to add, delete, save, print, search and filter. Form_Load reads the
' table schema, builds the query, fills the grid through MostraDati and then lays out the columns,
' the attribute_code lookup editor and the starting focused row. Edits stay in the grid until Save
' hands the rows, the schema and the index lists to GridHelper.SaveModifiedGridRows; closing the
' form with pending changes asks first. Focus changes and saves repopulate the linked
' LookupGridForm reached through ServiceRegistry, which GetFullNav opens and closes. On close, the
' lookup editor or repository item given by the caller is refreshed so it reflects the edits.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class DataGridForm30

    ''' <summary>
    ''' Lookup editor passed in by the caller; it is refreshed in Form_FormClosed, and nothing
    ''' happens if it is Nothing.
    ''' </summary>
    Private lue As LookUpEdit
    Private dbsh_tbl As String = "modalita_clienti"
    ''' <summary>
    ''' Schema of dbsh_tbl, replaced in Form_Load and then used for column captions, layout and
    ''' saving.
    ''' </summary>
    Private bsh_stru As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private lst_soloInput As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Name of the key column, used to focus a starting row, to collect rows for deletion and to
    ''' save.
    ''' </summary>
    Private txIDFieldName As String
    Private txCercaContenuto As String
    Private txNomeUpperForm As String
    Private strSQL As String
    Private txCercaPerCampo As String
    Private txOrdinePerCampo As String
    Private lst_soloLinkati As List(Of String) = New List(Of String)
    Private lst_SoloLinkati_Idx As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Index list shared by the delete, pending-change and save helpers; MostraDati empties it on
    ''' every reload.
    ''' </summary>
    Private lst_SoloInput_Idx As List(Of String) = New List(Of String)
    Private rleUp As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Lookup repository item for the attribute_code column, set up in MostraEmboss.
    ''' </summary>
    Private rle As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit

    Public Sub New(Optional ByVal aIdxCampo As String = "attribute_id", Optional ByVal aNomeFormUp As String = "", Optional ByVal aCercaContenuto As String = "-1", Optional ByVal ShowGFN As Boolean = True, Optional ByVal ShowAddF As Boolean = True, Optional ByVal ShowGFV As Boolean = True, Optional ByVal aLuElk As LookUpEdit = Nothing, Optional ByVal aLuRep As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        txIDFieldName = aIdxCampo
        ' An empty title keeps the caption set in the designer.
        If aNomeFormUp.Length > 0 Then Me.Text = aNomeFormUp
        lue = aLuElk
        rleUp = aLuRep
        ' The value "-1" means there is no row to focus after loading.
        txCercaContenuto = aCercaContenuto
        If ShowGFN Then FindBtn.Visibility = BarItemVisibility.Always Else FindBtn.Visibility = BarItemVisibility.Never
        If ShowAddF Then FilterRowBut.Visibility = BarItemVisibility.Always Else FilterRowBut.Visibility = BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' rilascio della form e aggiornamento delle lookup collegate
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears this form's registry entry so that other code no longer reaches a closed form.
        ServiceRegistry.SetDataGridForm30(Nothing)
        FormLauncher.SaveFormBounds(Me)
        '
        If lue IsNot Nothing Then GridHelper.RefreshLookUpValue(lue)
        If rleUp IsNot Nothing Then GridHelper.InitLookUpRepository(rleUp)
    End Sub

    ''' <summary>
    ''' Salvataggio delle modifiche prima di chiudere
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Three outcomes. With Yes, the open editor is committed; if the row is invalid or changes
        ' remain after Save(False), the close is cancelled. With No, the form closes and the edits
        ' are discarded. With Cancel, the form stays open. Any exception lets the close go ahead.
        Try
            '
            If Not GridHelper.HasPendingChangesOrDeletions(GridView1, lst_SoloInput_Idx) Then Exit Sub
            '
            Dim aa As Integer = XtraMessageBox.Show(TranslationModule.Translate("Dati non salvati, salvare ?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If aa = DialogResult.Yes Then
                GridView1.CloseEditor()
                ' Save(False) skips the reload and the linked-form refresh, since the form is
                ' about to close.
                If GridView1.UpdateCurrentRow() Then Save(False) Else e.Cancel = True
                If GridHelper.HasPendingChangesOrDeletions(GridView1, lst_SoloInput_Idx) Then e.Cancel = True
            ElseIf aa = DialogResult.Cancel Then
                e.Cancel = True
            End If
            '
        Catch
        End Try
    End Sub

    Private Sub MostraEmboss()
        Try
            rle.Tag = "attribute_code"
            ' Must run after MostraDati, because Columns("attribute_code") exists only once the
            ' grid has data. If it fails, the exception is swallowed and the column keeps its
            ' plain editor.
            GridHelper.BindRepositoryLookUpFromFile(rle, rle.Tag, "attribute_code", "attribute_id", String.Empty, False, 14)
            ' Registering rle with the grid control before assigning it as the column editor lets
            ' the grid own the repository item.
            GridControl1.RepositoryItems.Add(rle)
            GridView1.Columns("attribute_code").ColumnEdit = rle
        Catch Ex As Exception
        End Try
    End Sub


    Private Sub GriglieVoduText(ByVal aGV As GridView)
        Try
            '
            GridView1.Columns("attrib_emboss").Visible = False
            GridView1.Columns("attribute_code").Width = 100
            GridView1.Columns("attrib_label").Width = 200
            GridView1.Columns("attrib_order").Width = 80
            '
        Catch
        End Try
    End Sub


#Region "Form_Load"

    ''' <summary>
    ''' caricamento per l'instradamento
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            '
            ServiceRegistry.SetDataGridForm30(Me)
            ' Passes 625 x 530 as the size, alongside any bounds that SaveFormBounds stored when
            ' the form last closed.
            FormLauncher.RestoreFormBounds(Me, 625, 530)
            '
            ' caricamento della struttura della singola riga...
            bsh_stru = DataAccess2.GetTableSchema(dbsh_tbl)
            ' Without field definitions the columns cannot be laid out or saved, so the form shows
            ' a message and closes instead of loading.
            If bsh_stru.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If
            '
            GridHelper.SetColumnLayoutValue("attrib_emboss", "Etichetta visualizzata nell'immagine di spot", bsh_stru)
            GridHelper.SetColumnLayoutValue("attrib_label", "Ordine visualizzazione", bsh_stru)
            GridHelper.SetColumnLayoutValue("attrib_order", "VPC attivo", bsh_stru)

            GridHelper.SetColumnLayoutValue("attribute_code", "Codice da utilizzare nelle espressioni", bsh_stru)

            ' txNomeUpperForm is used both to build the query and as an argument to the save
            ' helper, so the two stay tied together.
            txNomeUpperForm = "vpcModalita_" & dbsh_tbl
            txCercaPerCampo = String.Empty
            txOrdinePerCampo = "attrib_emboss"
            '
            strSQL = DataAccess.JoinNonEmpty(txNomeUpperForm, txCercaPerCampo, txOrdinePerCampo)
            '

            MostraDati()

            ' Layout is applied after the data is bound, because it works on the columns that the
            ' data source created.
            GridHelper.ApplyColumnLayout(GridView1, bsh_stru, lst_soloInput)
            ' Both linked lists are sized to match lst_soloInput as it stands after
            ' ApplyColumnLayout; the save helper receives lst_soloLinkati next to it.
            lst_soloLinkati = DataAccess.CreateBlankStrings(lst_soloInput.Count)
            lst_SoloLinkati_Idx = DataAccess.CreateBlankStrings(lst_soloInput.Count)

            ' nasconde barre di selezione ecc...
            GridView1.OptionsView.ColumnAutoWidth = True
            '
            FindBtn_CheckedChanged(Nothing, Nothing)
            FilterRowBut_CheckedChanged(Nothing, Nothing)
            MostraEmboss()
            GriglieVoduText(GridView1)
            ' The grid is forced to initialize so that rows exist before FocusRowByValue searches
            ' them.
            GridControl1.ForceInitialize()
            '
            If txCercaContenuto <> "-1" Then GridHelper.FocusRowByValue(GridView1, txCercaContenuto, txIDFieldName)
            '
        Catch av As Exception
            ' Any load error is shown as a 10-second alert, and the form stays open.
            GridHelper.ShowTimedAlert(av.Message.ToString, 10000)
        Finally
            ' Runs even when loading fails, so the form's texts are always translated.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' carica i dati nella griglia 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MostraDati()
        Try
            ' The wait form is shown over this form, and the Finally block closes it even when
            ' FillDataTable throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared because indexes gathered against the previous data source would not match
            ' the reloaded rows.
            lst_SoloInput_Idx.Clear()

            GridControl1.DataSource = DataAccess2.FillDataTable(strSQL, "")
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#Region "1 gestione tasti funzionali della toolbar"
    ''' <summary>
    ''' ricarica i dati sulla griglia
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub _RefreshData(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles riCarica.ItemClick
        '
        MostraDati()
        '
    End Sub

    ''' <summary>
    ''' cancella dalla griglia le righe selezionate
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub resetFind_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles resetFind.ItemClick
        Try
            ' Anything other than Yes, including Cancel or closing the dialog, leaves the rows
            ' untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Cancellare tutti i dati non salvati nella griglia ?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(GridView1, lst_SoloInput_Idx, txIDFieldName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' richiama la stampabile sq stesso formato della griglia
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub printWysiwig_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles printGrid.ItemClick, printWysiwig.ItemClick

        ' Both print buttons open the same preview, which follows the grid's current layout,
        ' filtering and sorting.
        GridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' ricerca nella griglia
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FindBtn_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindBtn.CheckedChanged
        ' AlwaysVisible is set together with ShowFindPanel so that the panel cannot be closed on
        ' its own while the button is checked.
        If FindBtn.Checked Then

            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' gestione filtri auto della griglia in base alle colonne selezionate
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FilterRowBut_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterRowBut.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = FilterRowBut.Checked
    End Sub

    ''' <summary>
    ''' salva le modifiche sulla riga corrente
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mySave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mySave.ItemClick
        '
        Me.GridView1.CloseEditor()
        ' Save runs only when the focused row passes validation; otherwise ValidateRow has already
        ' flagged it.
        If Me.GridView1.UpdateCurrentRow() Then Save(True)
        '
    End Sub

    ''' <summary>
    ''' salva le righe modificate e, se richiesto, ricarica la griglia
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Save(ByVal RicaricaListinoFornitore As Boolean)
        Try
            ' Disabled during the save so that a second click cannot start another one; the
            ' Finally block turns it back on.
            mySave.Enabled = False
            '
            If GridHelper.SaveModifiedGridRows(Me, GridView1, dbsh_tbl, txNomeUpperForm, txIDFieldName, bsh_stru, lst_soloInput, lst_soloLinkati, lst_SoloInput_Idx, Nothing, Nothing, False) Then
                ' Only a toolbar save passes True; the reload then also clears the stale index
                ' list, and the linked grid is repopulated.
                If RicaricaListinoFornitore Then
                    MostraDati()
                    ServiceRegistry.GetLookupGridForm().PopulateDataGrid()
                End If
            End If
            '
        Catch
        Finally
            mySave.Enabled = True
        End Try
    End Sub

    Private Sub GridView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' Turns off the default error dialog for an invalid row; the errors set in ValidateRow
        ' still block the row from being committed.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        '
        Try
            '
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            '
            GridHelper.ValidateColumnNotEmpty(View, "attribute_code", e, True)
            '
            GridHelper.ValidateColumnNotEmpty(View, "attrib_label", e, True)
            '
            GridHelper.ValidateColumnNotEmpty(View, "attrib_order", e, True)
            '
        Catch
        End Try
    End Sub


#End Region

#Region "2 inserimento nuovo record, ed eliminazione"

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Pressing Delete on the grid asks for the same confirmation as the delete button
            ' before collecting the selected rows.
            If XtraMessageBox.Show(TranslationModule.Translate("Cancellare tutti i dati non salvati nella griglia ?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(GridView1, lst_SoloInput_Idx, txIDFieldName)
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' The menu items reuse the toolbar handlers, which do not read their arguments, so Nothing
        ' is passed to them.
        mySave_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteToolStripMenuItem.Click
        resetFind_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub addFull_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddNewToolStripMenuItem.Click
        ' Adding a row raises InitNewRow, which fills in the default attrib_order.
        GridView1.AddNewRow()
    End Sub

    Private Sub MySelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MySelectAll.Click
        GridView1.SelectAll()
    End Sub

    Private Sub mySelectClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mySelectClear.Click
        GridView1.ClearSelection()
    End Sub

    Private Sub nuovoOrd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nuovoOrd.ItemClick
        GridView1.AddNewRow()
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Try
            ' Starting attrib_order at 0 means a new row passes the not-empty check on that column
            ' unless the user clears it.
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("attrib_order"), 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' crea nella finestra collegata una riga per ogni voce dell'elenco,
    ''' riportando i valori della riga selezionata
    ''' </summary>
    Private Sub CreaRigheCollegate()
        Try
            ' A focused row without an attrib_emboss value has nothing to copy, so the method
            ' shows an alert and stops.
            If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("attrib_emboss")) Is DBNull.Value Then
                GridHelper.ShowTimedAlert("", 10000)
                Exit Sub
            End If
            Dim gvCollegata As GridView = ServiceRegistry.GetLookupGridForm().GridView1
            ' Commits any edit pending in the linked grid before new rows are added, so that the
            ' edit is not lost when focus moves.
            gvCollegata.CloseEditor()
            gvCollegata.UpdateCurrentRow()
            Dim i As Integer
            Dim lstVoci As List(Of String) = New List(Of String)
            lstVoci = DataAccess.ReadStringList("")
            ' One row is added per entry of lstVoci, each taking this grid's focused attrib_emboss
            ' value. For example, three entries add three rows.
            For i = 0 To lstVoci.Count - 1
                gvCollegata.AddNewRow()
                gvCollegata.SetRowCellValue(gvCollegata.FocusedRowHandle, gvCollegata.Columns("attrib_emboss"), GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("attrib_emboss")))
                gvCollegata.SetRowCellValue(gvCollegata.FocusedRowHandle, gvCollegata.Columns(""), lstVoci(i))
                gvCollegata.SetRowCellValue(gvCollegata.FocusedRowHandle, gvCollegata.Columns(""), GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("attrib_label")))
                ' Each new row is committed before the next AddNewRow.
                gvCollegata.UpdateCurrentRow()
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

#Region "3 gestione tasti e editor della griglia"

    Private Sub GridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '
        If e.KeyCode = Windows.Forms.Keys.F5 Then nuovoOrd_ItemClick(Nothing, Nothing)
        If e.KeyCode = Windows.Forms.Keys.F6 Then mySave_ItemClick(Nothing, Nothing)
        If e.KeyCode = Windows.Forms.Keys.F7 Then resetFind_ItemClick(Nothing, Nothing)
        '
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        '
        Try
            ' Each change of focused row refreshes the linked grid; errors are ignored, for
            ' example when the linked form cannot be reached.
            ServiceRegistry.GetLookupGridForm().PopulateDataGrid()
            '
        Catch
        End Try

    End Sub

    Private Sub OnEnterEditorLenMax(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.ShownEditor
        Try
            ' A column whose Tag holds an Integer has that value used as the text editor's maximum
            ' length. For example, a Tag of 40 sets MaxLength to 40; other tags and non-text
            ' editors are left alone.
            If TypeOf GridView1.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView1.ActiveEditor Is Global.DevExpress.XtraEditors.TextEdit Then
                Dim textEdit As Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(Me.GridView1.ActiveEditor, Global.DevExpress.XtraEditors.TextEdit).Properties
                textEdit.MaxLength = Math.Min(CInt(Me.GridView1.FocusedColumn.Tag), Integer.MaxValue)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore nel collegamento al lunghezza del Campo definita nel database" & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

#Region "4 gestione della finestra collegata"
    Public Sub FullNav_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GetFullNav.CheckedChanged
        Try
            '
            If GetFullNav.Checked Then
                ' A new LookupGridForm is created only when ActivateOwnedForm returns False;
                ' adding it as an owned form lets a later call find it again.
                If Not FormLauncher.ActivateOwnedForm(Me, "mvwSetupForme") Then
                    Dim frm As New LookupGridForm("", String.Empty, "-1", True, True, True, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                ' Unchecking closes the linked form through the registry; any failure is
                ' swallowed.
                ServiceRegistry.GetLookupGridForm().Close()
            End If
            '
        Catch

        End Try
    End Sub

    Private Sub LoadSuFullButton_Click(sender As Object, e As EventArgs) Handles LoadSuFullButton.Click
        ' Adds rows to the linked grid copied from this grid's focused row.
        CreaRigheCollegate()
    End Sub

#End Region

End Class
