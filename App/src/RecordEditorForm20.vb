' Edits the rows of one database table in a DevExpress grid; the table name comes from
' CallerVerifier.GetString2. Load checks feature access, reads the table schema into cele, builds
' the select query and fills the grid through wczytajDane. Edits, new rows and deletions stay in
' the grid until zapisz passes them to GridHelper.SaveModifiedGridRows. listaDoCheckBox is shared
' by loading, deleting, saving and the close prompt, and wczytajDane clears it on every reload.
' After a successful save, closing refreshes the caller's LookUpEdit and may give it a value
' queried from the table.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Partial Public NotInheritable Class RecordEditorForm20
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' LookUpEdit handed in by the caller; FormClosed touches it only when a save has succeeded.
    ''' </summary>
    Private zrodloNaglowki As LookUpEdit
    ''' <summary>
    ''' Table name used by the schema lookup, the select query, the save and the query run on close.
    ''' </summary>
    Private tabl_nazwa As String = CallerVerifier.GetString2(-1144894644)
    ''' <summary>
    ''' cele holds the schema from DataAccess2.GetTableSchema, and Fields being Nothing stops the
    ''' load. filtr_klucz is the key column and filtr_wartosc the key value of the row focused after
    ''' loading.
    ''' </summary>
    Private cele As ProcessingState.ColumnLists = Nothing, _
        zrodloDanych As List(Of String) = New List(Of String),
        filtr_rodzaj, filtr_klucz, maska, filtr_wartosc As String
    ''' <summary>
    ''' zapytanie is zapytanieSelect joined with the where and order parts by
    ''' DataAccess.JoinNonEmpty; wczytajDane reruns it on each reload.
    ''' </summary>
    Dim zapytanieSelect, zapytanie, kryteriumWhere, kryteriumOrder As String
    ''' <summary>
    ''' Load fills both lists with blank strings, one per entry of zrodloDanych; listaParam is
    ''' passed to the save.
    ''' </summary>
    Dim listaParam As List(Of String) = New List(Of String), listaNaglowki As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Shared with deletion, saving and the pending-change check; each reload clears it because it
    ''' refers to the previous data.
    ''' </summary>
    Private listaDoCheckBox As List(Of String) = New List(Of String)
    Private listaDodatkowa1 As List(Of String) = New List(Of String), listaDodatkowa2 As List(Of String) = New List(Of String)
    ''' <summary>
    ''' _ileRekDoLoad is the row count right after the first load, compared with the current count
    ''' on close. czyZmianyZapisane turns True after a successful save. czyFormaDodatkowa makes
    ''' FormClosing skip the unsaved-changes prompt.
    ''' </summary>
    Dim _ileRekDoLoad As Integer = 0, czyZmianyZapisane As Boolean = False, czyFormaDodatkowa As Boolean = False
    ''' <summary>
    ''' dane_1 is the key column, dane_2 the caption (used only if non-empty), dane_3 the key value
    ''' to focus, dane_4 and dane_5 show or hide the find and auto-filter items, dane_7 the lookup
    ''' to refresh.
    ''' </summary>
    Public Sub New(Optional dane_1 As String = "Id", Optional dane_2 As String = "", Optional dane_3 As String = "-1", Optional dane_4 As Boolean = True, Optional dane_5 As Boolean = True, Optional dane_6 As Boolean = True, Optional dane_7 As LookUpEdit = Nothing)
        InitializeComponent()
        filtr_klucz = dane_1
        If dane_2.Length > 0 Then Me.Text = dane_2
        zrodloNaglowki = dane_7
        filtr_wartosc = dane_3
        ' Only the items' visibility is set here; Load applies their Checked state to the grid.
        If dane_4 Then Me.barFind.Visibility = BarItemVisibility.Always Else Me.barFind.Visibility = BarItemVisibility.Never
        If dane_5 Then Me.barAutoFilter.Visibility = BarItemVisibility.Always Else Me.barAutoFilter.Visibility = BarItemVisibility.Never
    End Sub
    Private Sub RecordEditorForm20_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close, before the lookup handling.
        FormLauncher.SaveFormBounds(Me)
        If czyZmianyZapisane Then
            If zrodloNaglowki IsNot Nothing Then
                GridHelper.RefreshLookUpValue(zrodloNaglowki)
                ' VB's And evaluates both sides. The lookup gets a new value only if its current
                ' one fails validation and the grid now has more rows than after loading, e.g. 5
                ' loaded and 6 now. The value is an integer scalar from a query built around
                ' filtr_klucz and tabl_nazwa.
                If Not GridHelper.ValidateLookUpEdit(zrodloNaglowki, String.Empty, False, False) And gridView1.DataRowCount > _ileRekDoLoad Then zrodloNaglowki.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & filtr_klucz & CallerVerifier.GetString2(-1144201438) & tabl_nazwa)
            End If
        End If
    End Sub
    Private Sub RecordEditorForm20_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set when access is refused in Load, so that close does not prompt about changes.
            If czyFormaDodatkowa Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(gridView1, listaDoCheckBox) Then
                ' No is the default button; choosing No falls through the Select and the form
                ' closes, discarding the edits.
                Select Case XtraMessageBox.Show(TranslationModule.Translate("Zarejestrowane zmiany. Zapisać teraz? Wybierając NIE zmiany zostaną utracone."), TranslationModule.Translate("Uwaga!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        gridView1.CloseEditor()
                        ' UpdateCurrentRow returns False when ValidateRow rejects the row. Nothing
                        ' is saved then and the form stays open. No reload is requested because
                        ' the form is going away.
                        If gridView1.UpdateCurrentRow Then
                            zapisz(False)
                            ' Rows still pending after zapisz, for example because the save
                            ' failed, keep the form open so the edits are not lost.
                            If GridHelper.HasPendingChangesOrDeletions(gridView1, listaDoCheckBox) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case DialogResult.Cancel : e.Cancel = True
                End Select
            End If
        Catch : End Try
    End Sub
    Private Sub UstawKolumny(widok As GridView)
        ' Runs after the column layout so these settings override it. A missing column throws, and
        ' the empty Catch skips the remaining settings.
        Try
            gridView1.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            gridView1.Columns(CallerVerifier.GetString2(-1144675809)).Width = 130
            gridView1.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
        Catch : End Try
    End Sub
    Private Sub RecordEditorForm20_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 73 must be allowed; otherwise the splash is closed, a message shown and the
            ' form closed.
            If Not MainMenuHelper.IsFeatureAllowed(73, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(73) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                czyFormaDodatkowa = True
                MyBase.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            cele = DataAccess2.GetTableSchema(tabl_nazwa)
            ' Without schema fields the grid can be neither laid out nor saved, so the form closes
            ' at once.
            If cele.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                MyBase.Close()
                Exit Sub
            End If
            ' Both layout values are stored in cele before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144675809), CallerVerifier.GetString2(-1144675345), cele)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144146270), cele)
            zapytanieSelect = CallerVerifier.GetString2(-1144895351) & tabl_nazwa
            kryteriumWhere = String.Empty
            kryteriumOrder = CallerVerifier.GetString2(-1144101327)
            ' The where part is empty, so the query is the select plus the order part.
            zapytanie = DataAccess.JoinNonEmpty(zapytanieSelect, kryteriumWhere, kryteriumOrder)
            wczytajDane()
            ' Baseline count that FormClosed compares against to detect added rows.
            _ileRekDoLoad = gridView1.DataRowCount
            ' The list counts below are taken from zrodloDanych after this call.
            GridHelper.ApplyColumnLayout(gridView1, cele, zrodloDanych)
            listaParam = DataAccess.CreateBlankStrings(zrodloDanych.Count)
            listaNaglowki = DataAccess.CreateBlankStrings(zrodloDanych.Count)
            gridView1.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly so the bar items' checked state takes effect on
            ' first show.
            barFind_CheckedChanged(Nothing, Nothing)
            barAutoFilter_CheckedChanged(Nothing, Nothing)
            UstawKolumny(gridView1)
            ' The view is initialized before a row is searched for and focused.
            gridMain.ForceInitialize()
            ' Skipped when filtr_wartosc equals the string from CallerVerifier.GetString2.
            If filtr_wartosc <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(gridView1, filtr_wartosc, filtr_klucz)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so it also happens after an error.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    Private Sub wczytajDane()
        Try
            ' The wait form is closed in Finally even if the fill throws; an exception then leaves
            ' the old data source in place.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            listaDoCheckBox.Clear()
            gridMain.DataSource = DataAccess2.FillDataTable(zapytanie, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub btnSettings_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSettings.ItemClick
        ' Replaces the data source, so unsaved grid edits are dropped without a prompt.
        wczytajDane()
    End Sub
    Private Sub btnDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDelete.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Czy zaznaczone rekordy powinny zostać usunięte?"), TranslationModule.Translate("Uwaga!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ' Same confirmation and deletion as the grid's Delete key; No is the default button.
            GridHelper.CollectAndDeleteSelectedRows(gridView1, listaDoCheckBox, filtr_klucz)
        Catch : End Try
    End Sub
    Private Sub btnPrintView_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnManagerPanelClose.ItemClick, btnPrintView.ItemClick
        ' Two bar buttons share this handler.
        gridView1.ShowPrintPreview()
    End Sub
    Private Sub barFind_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles barFind.CheckedChanged
        If barFind.Checked Then
            gridView1.OptionsFind.AllowFindPanel = True
            gridView1.OptionsFind.AlwaysVisible = True
            gridView1.ShowFindPanel()
        Else
            gridView1.OptionsFind.AllowFindPanel = False
            gridView1.OptionsFind.AlwaysVisible = False
            gridView1.HideFindPanel()
        End If
    End Sub
    Private Sub barAutoFilter_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles barAutoFilter.CheckedChanged
        gridView1.OptionsView.ShowAutoFilterRow = barAutoFilter.Checked
    End Sub
    Private Sub btnDocDetails_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDocDetails.ItemClick
        ' CloseEditor pushes the open editor's value into the row, and UpdateCurrentRow runs
        ' ValidateRow. Only a valid row leads to a save followed by a reload.
        gridView1.CloseEditor()
        If gridView1.UpdateCurrentRow Then zapisz(True)
    End Sub
    Private Sub zapisz(odswiez As Boolean)
        Try
            ' Disabled during the save to block a second click, and re-enabled in Finally.
            btnDocDetails.Enabled = False
            ' Only a True result marks changes as saved and, when asked, reloads; on False or an
            ' exception nothing else changes.
            If GridHelper.SaveModifiedGridRows(Me, gridView1, tabl_nazwa, zapytanieSelect, filtr_klucz, cele, zrodloDanych, listaParam, listaDoCheckBox, Nothing, Nothing, False) Then
                czyZmianyZapisane = True
                If odswiez Then wczytajDane()
            End If
        Catch
        Finally
            btnDocDetails.Enabled = True
        End Try
    End Sub
    Private Sub gridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gridView1.InvalidRowException
        'nie pokazuj "wyjątek" jak row nie przejdzie validacji
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub gridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gridView1.ValidateRow
        Try
            Dim View As GridView = sender
            ' The row is rejected when the column named by CallerVerifier.GetString2 is empty.
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144675809), e, True)
        Catch : End Try
    End Sub
    Private Sub gridMain_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles gridMain.KeyDown
        ' Delete in the grid asks the same question as btnDelete before removing the selected
        ' rows.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Czy zaznaczone rekordy powinny zostać usunięte?"), TranslationModule.Translate("Uwaga!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(gridView1, listaDoCheckBox, filtr_klucz)
        End If
    End Sub
#Region "Buttony"
    Private Sub mnuSave_Click(sender As Object, e As EventArgs) Handles mnuSave.Click
        btnDocDetails_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub mnuDelete_Click(sender As Object, e As EventArgs) Handles mnuDelete.Click
        btnDelete_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub mnuNewDocument_Click(sender As System.Object, e As System.EventArgs) Handles mnuNewDocument.Click
        ' Adds a row to the grid only; it reaches the table on the next save.
        gridView1.AddNewRow()
    End Sub
    Private Sub mnuSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles mnuSelectAll.Click
        gridView1.SelectAll()
    End Sub
    Private Sub mnuSelectNone_Click(sender As System.Object, e As System.EventArgs) Handles mnuSelectNone.Click
        gridView1.ClearSelection()
    End Sub
    Private Sub barNewSession_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barNewSession.ItemClick
        gridView1.AddNewRow()
    End Sub
    Private Sub RecordEditorForm20_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the bar buttons.
        If e.KeyCode = Keys.F5 Then barNewSession_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then btnDocDetails_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then btnDelete_ItemClick(Nothing, Nothing)
    End Sub
#End Region
#Region "Grid menu"
    Private Sub btnBrowseFile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnBrowseFile.ItemClick
        Try
            Dim katalog As String = String.Empty
            ' A DBNull cell leaves katalog empty; otherwise its text is the file browser's
            ' starting point, and the result is written back into the same cell.
            If gridView1.GetRowCellValue(Me.gridView1.FocusedRowHandle, Me.gridView1.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then katalog = CStr(gridView1.GetRowCellValue(Me.gridView1.FocusedRowHandle, Me.gridView1.Columns(CallerVerifier.GetString2(-1144010703))))
            gridView1.SetRowCellValue(Me.gridView1.FocusedRowHandle, Me.gridView1.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(katalog, False, String.Empty))
        Catch : End Try
    End Sub
    Private Sub mnuBrowseFile_Click(sender As Object, e As EventArgs) Handles mnuBrowseFile.Click
        btnBrowseFile_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub gridView1_ShowingEditor(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles gridView1.ShowingEditor
        Try
            ' Only a column whose Tag is an Integer and whose active editor is a TextEdit gets a
            ' length limit.
            If TypeOf gridView1.FocusedColumn.Tag Is Integer AndAlso TypeOf gridView1.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                ' MaxLength is the result of a late-bound Math member called with the column's
                ' Tag.
                DirectCast(gridView1.ActiveEditor, TextEdit).Properties.MaxLength = CInt(NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {gridView1.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Nieznany błąd walidacji wprowadzanej wartości: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub mnuPrint_Click(sender As Object, e As EventArgs) Handles mnuPrint.Click
        Try
            ' When the focused row's cell is not DBNull, a late-bound Process member is called
            ' with its value; errors are swallowed.
            If gridView1.GetRowCellValue(Me.gridView1.FocusedRowHandle, Me.gridView1.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then NewLateBinding.LateCall(Nothing, GetType(Process), CallerVerifier.GetString2(-1144194790), New Object() {gridView1.GetRowCellValue(Me.gridView1.FocusedRowHandle, Me.gridView1.Columns(CallerVerifier.GetString2(-1144010703)))}, Nothing, Nothing, Nothing, True)
        Catch : End Try
    End Sub
    Private Sub btnPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrint.ItemClick
        ' The bar button and the context menu item share one action.
        mnuPrint_Click(Nothing, Nothing)
    End Sub
#End Region
End Class
