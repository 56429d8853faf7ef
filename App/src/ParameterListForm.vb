' Shows a parameter table in an editable grid where rows can be added, edited, deleted and saved.
' Load checks the module permission, reads the table schema into tbac, builds the query text tbly
' from qrwh, qrfl and qrod, and ps_pujlist fills the grid from it. Salva hands the same table
' name, key, schema, column list and wfnm to GridHelper.SaveModifiedGridRows. wfnm is shared by
' the delete handlers, the closing check and the save, and every reload clears it. A LookUpEdit
' passed to the constructor is refreshed when the form closes.
Imports AlnoLin
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports System.Math
Imports DevExpress.XtraEditors.Repository


Public NotInheritable Class ParameterListForm

    Private Dim_LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for the schema lookup, the query text and the save.
    ''' </summary>
    Private tbnm As String = CallerVerifier.GetString2(-1144738307)
    ''' <summary>
    ''' Filled in Load by GetTableSchema; if Fields is Nothing, the table is treated as undefined.
    ''' </summary>
    Private tbac As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Column list filled by ApplyColumnLayout; its Count sizes cmtp and cmwh, and the same list
    ''' goes to the save.
    ''' </summary>
    Private alcn As New List(Of String)
    Private qrwh As String
    Private qrfl As String
    Private qrod As String
    Private tbly As String
    ''' <summary>
    ''' Key column name, "Kodikos" by default; deletion, saving and row focusing all use it.
    ''' </summary>
    Private Dim_Key As String
    Private Dim_DisplayMember As String
    Private Dim_tabella As String
    ''' <summary>
    ''' Set from hlps; Load compares it with a fixed string to decide whether to focus a row.
    ''' </summary>
    Private Dim_campo As String
    Private cmtp As New List(Of String)
    Private cmwh As New List(Of String)
    ''' <summary>
    ''' Shared by the delete handlers, the closing check and Salva; ps_pujlist clears it.
    ''' </summary>
    Private wfnm As New List(Of String)
    Private bmes As New List(Of String)
    Private cman As New List(Of String)
    Private RepositoryItemLookUpEdit_Ricerca As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the module is not licensed, so FormClosing skips the unsaved-changes prompt for
    ''' that close.
    ''' </summary>
    Private loce As Boolean = False

    Sub New(Optional kwcm As String = "Kodikos", Optional prtx As String = "", Optional hlps As String = "-1", Optional lnew As Boolean = True, Optional lfnd As Boolean = True, Optional ldel As Boolean = True, Optional Lookupedit As DevExpress.XtraEditors.LookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        Dim_Key = kwcm
        If prtx.Length > 0 Then Me.Text = prtx

        Me.Dim_LookUpEdit = Lookupedit
        Me.Dim_campo = hlps
        ' lnew decides whether the find-panel toggle is visible, and lfnd does the same for the
        ' auto-filter-row toggle.
        If lnew = True Then Me.FindPanelItem.Visibility = BarItemVisibility.Always Else Me.FindPanelItem.Visibility = BarItemVisibility.Never
        If lfnd = True Then Me.AutoFilterRowItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterRowItem.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub ParameterListForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Refreshes the caller's editor so it shows the values edited here.
        If Dim_LookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(Dim_LookUpEdit)
    End Sub
    Private Sub ParameterListForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If loce = True Then Exit Sub
            ' Asks only when the grid holds edits or wfnm holds deletions; otherwise the form
            ' closes at once.
            If GridHelper.HasPendingChangesOrDeletions(Me.RecordView, wfnm) = True Then
                ' No is the default button and lets the close go ahead, which discards the
                ' changes; Cancel keeps the form open.
                Dim I_Rispost As Integer = XtraMessageBox.Show(TranslationModule.Translate("Uscire senza salvare dati?"), TranslationModule.Translate("Rilevato modifiche in corso"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case I_Rispost
                    Case DialogResult.Yes
                        RecordView.CloseEditor()
                        ' UpdateCurrentRow fails when ValidateRow rejects the row, and then the
                        ' form stays open.
                        If RecordView.UpdateCurrentRow = True Then
                            ' False skips the reload, because the form is closing anyway. A failed
                            ' save leaves the changes pending and the form open.
                            Salva(False)
                            If GridHelper.HasPendingChangesOrDeletions(Me.RecordView, wfnm) = True Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds the lookup editor for DESC_KCODCODE. The source text is kept in Tag and bound with
    ''' the STR_KCOD and Parametro arguments. The item is added to RepositoryItems before it is
    ''' assigned to the column, so the column must already exist. The same item is later passed to
    ''' RecordGridForm62.
    ''' </summary>
    Private Sub vedi_kewordcampoent()
        Try
            RepositoryItemLookUpEdit_Ricerca.Tag = CallerVerifier.GetString2(-1144821851) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144284583), String.Empty, False) & "Tavola"

            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEdit_Ricerca, CStr(RepositoryItemLookUpEdit_Ricerca.Tag), "STR_KCOD", "Parametro", String.Empty, False, 14)
            RecordGrid.RepositoryItems.Add(RepositoryItemLookUpEdit_Ricerca)
            RecordView.Columns.Item("DESC_KCODCODE").ColumnEdit = RepositoryItemLookUpEdit_Ricerca
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' A missing column throws, the exception is swallowed, and the widths after it are not set.
    ''' </summary>
    Private Sub LookColumnaProperties_Impostazioni(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            RecordView.Columns.Item("STR_KCOD").Width = 50
            RecordView.Columns.Item("DESC_KCOD").Width = 130
            RecordView.Columns.Item("DESC_KCODCODE").Width = 100
            GridHelper.MakeColumnHeaderBold(Me.RecordView, "STR_KCOD")
            GridHelper.MakeColumnHeaderBold(Me.RecordView, "DESC_KCOD")
        Catch
        End Try
    End Sub
    Private Sub ParameterListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' loce is set before Close so FormClosing skips the pending-changes prompt.
            If MainMenuHelper.IsFeatureAllowed(213, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Modulo") & 213 & " non incluso nella propria licenza. Contattare " & AppHelper.AppInfo, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                loce = True
                Me.Close()
            End If
            ' 690 by 480 is the default size when no saved bounds are found.
            FormLauncher.RestoreFormBounds(Me, 690, 480)

            tbac = DataAccess2.GetTableSchema(tbnm)
            If tbac.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tabella di gestione non definita. Contattare assistenza."), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Captions go into tbac before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue("STR_KCOD", "Codice", tbac)
            GridHelper.SetColumnLayoutValue("DESC_KCOD", "Descrizione", tbac)
            GridHelper.SetColumnLayoutValue("DESC_KCODCODE", "Parametro", tbac)

            qrwh = CallerVerifier.GetString2(-1144821932) & tbnm
            qrfl = String.Empty
            qrod = "STR_KCOD"
            ' qrfl is empty here, so the query uses only qrwh and the STR_KCOD ordering.
            tbly = DataAccess.JoinNonEmpty(qrwh, qrfl, qrod)
            ps_pujlist()
            GridHelper.ApplyColumnLayout(Me.RecordView, tbac, alcn)
            ' One blank entry per column in alcn, so each entry lines up with its column by index;
            ' cmtp is passed to the save.
            cmtp = DataAccess.CreateBlankStrings(alcn.Count)
            cmwh = DataAccess.CreateBlankStrings(alcn.Count)

            Me.RecordView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers with Nothing applies the toggles' initial checked states to the
            ' view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            BarCheckItem_Attiva_CheckedChanged(Nothing, Nothing)

            vedi_kewordcampoent()
            LookColumnaProperties_Impostazioni(RecordView)
            RecordGrid.ForceInitialize()

            ' When Dim_campo differs from the fixed string, the row matching it and Dim_Key is
            ' focused.
            If Dim_campo <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.RecordView, Dim_campo, Dim_Key)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' In Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from tbly behind a wait form. wfnm is cleared first because the new
    ''' DataSource discards the rows it referred to. Errors are swallowed and Finally always closes
    ''' the wait form.
    ''' </summary>
    Private Sub ps_pujlist()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            wfnm.Clear()
            RecordGrid.DataSource = DataAccess2.FillDataTable(tbly, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads without asking, so unsaved edits are lost.
    ''' </summary>
    Private Sub BarCheckItem_Riprisitna_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Call ps_pujlist()
    End Sub
    ''' <summary>
    ''' Only Yes deletes. Selected rows are collected into wfnm, which the closing check and Salva
    ''' read.
    ''' </summary>
    Private Sub BarButtonItem_Elimina_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteRowsItem.ItemClick
        Try
            Dim I_Rispost As Integer = XtraMessageBox.Show(TranslationModule.Translate("Cancellare le righe segnalate ? (* Riga non cancellate)"), TranslationModule.Translate("Messaggio"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If I_Rispost <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(RecordView, wfnm, Dim_Key)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both the print and print-preview items open the preview.
    ''' </summary>
    Private Sub BarButtonItem_Stampa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        RecordView.ShowPrintPreview()
    End Sub
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            RecordView.OptionsFind.AllowFindPanel = True
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()
        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()
        End If
    End Sub
    Private Sub BarCheckItem_Attiva_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.RecordView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor commits the open cell edit, and UpdateCurrentRow runs ValidateRow; only a valid
    ''' row is saved and the grid reloaded.
    ''' </summary>
    Private Sub BarButtonItem_Salva_Chiudi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordView.CloseEditor()
        If RecordView.UpdateCurrentRow = True Then
            Call Salva(True)

        End If

    End Sub

    ''' <summary>
    ''' SaveItem stays disabled during the save so it cannot run twice, and Finally always
    ''' re-enables it. The reload runs only when lchiudi is True and the save returned True.
    ''' </summary>
    Private Sub Salva(lchiudi As Boolean)
        Try
            Me.SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, Me.RecordView, _
                                                tbnm, qrwh, Dim_Key, tbac, alcn, cmtp, wfnm, Nothing, Nothing, True) = True Then
                If lchiudi = True Then Me.ps_pujlist()
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True

        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles RecordView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog, leaving the messages set by
    ''' ValidateColumnNotEmpty.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles RecordView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles RecordView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Va richiamata per ogni campo da controllare
            GridHelper.ValidateColumnNotEmpty(view, "STR_KCOD", e, True)
            ' Both the code and the description must be filled in before a row is accepted.
            GridHelper.ValidateColumnNotEmpty(view, "DESC_KCOD", e, True)
        Catch
        End Try
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        ' Same confirmation and deletion path as the toolbar delete button.
        If e.KeyCode = Keys.Delete Then
            Dim I_Rispost As Integer = XtraMessageBox.Show(TranslationModule.Translate("Cancellare le righe segnalate ? (* Riga non cancellate)"), TranslationModule.Translate("Messaggio"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If I_Rispost <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(RecordView, wfnm, Dim_Key)
        End If
    End Sub


    Private Sub SaveRowMenuItem_Click(sender As Object, e As EventArgs) Handles SaveRowMenuItem.Click
        Me.BarButtonItem_Salva_Chiudi_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The PrintMenuItem click runs the delete handler, confirmation included.
    ''' </summary>
    Private Sub DeleteSelectedRows(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        Me.BarButtonItem_Elimina_ItemClick(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' The ColumnsMenuItem click adds a new row.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ColumnsMenuItem.Click
        Me.RecordView.AddNewRow()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.RecordView.SelectAll()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.RecordView.ClearSelection()
    End Sub

    Private Sub BarButtonItem_RigaNuovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.RecordView.AddNewRow()
    End Sub

    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles RecordView.InitNewRow
        Try
            ' The new code is the highest STR_KCOD plus one, left-padded with zeros to four
            ' characters. For example, 41 gives "0042". PadLeft never truncates, so 10000 stays
            ' "10000". If this throws, the code stays empty and ValidateRow rejects the row.
            RecordView.SetRowCellValue(e.RowHandle, "STR_KCOD", (GridHelper.GetMaxColumnValue(Me.RecordView, "STR_KCOD") + 1).ToString.PadLeft(4, "0"c))
        Catch
        End Try
    End Sub

    Private Sub ParameterListForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each going through the toolbar handler.
        If e.KeyCode = Keys.F5 Then Me.BarButtonItem_RigaNuovo_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Me.BarButtonItem_Salva_Chiudi_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Me.BarButtonItem_Elimina_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles RecordView.ShownEditor
        Try
            ' Only columns whose Tag is an Integer get a length limit; the limit is its absolute
            ' value, so a Tag of -20 gives 20 characters.
            If TypeOf Me.RecordView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.RecordView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim te As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(Me.RecordView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                te.MaxLength = CInt(Math.Abs(Me.RecordView.FocusedColumn.Tag))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore sulla colonna - " & ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub BarButtonItem29_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenDetailItem.ItemClick
        Try
            ' If ActivateOwnedForm returns True, no second window is opened.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144822349)) = True Then Exit Sub
            ' Reads the focused row's DESC_KCODCODE as an integer, or -1 if it cannot be
            ' converted.
            Dim NumeOpend As Integer = DataAccess2.ToIntOrDefault(Me.RecordView.GetRowCellValue(Me.RecordView.FocusedRowHandle, Me.RecordView.Columns("DESC_KCODCODE")), -1)
            ' The value is passed as text together with the lookup item built in
            ' vedi_kewordcampoent.
            Dim ElencoAR As New RecordGridForm62("STR_KCOD", String.Empty, CStr(NumeOpend), True, True, True, Nothing, RepositoryItemLookUpEdit_Ricerca)
            ' Added as an owned form so ActivateOwnedForm can find it on the next click.
            Me.AddOwnedForm(ElencoAR)
            ElencoAR.Show()
        Catch : End Try
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles OpenDetailMenuItem.Click
        ' The context-menu entry runs the same handler as the toolbar button.
        BarButtonItem29_ItemClick(Nothing, Nothing)
    End Sub

End Class
