' Edits the rows of one database table, chosen by FormID, in a DevExpress grid, with actions to
' add, delete, save, reload, print, search and filter. On Load the form checks a permission, reads
' the table schema into fd and builds LekerdezesSql. It then calls Poszt to fill the grid, lays
' out the columns and adds an unbound color-picker column. Deleted keys collect in TorlesLista and
' are written together with edited rows by Mentes through GridHelper.SaveModifiedGridRows, and a
' successful save sets ValtozasTortent. On close, unsaved work triggers a prompt, and after any
' successful save the caller's lookup editors are refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Class RecordGridForm50

    ''' <summary>
    ''' Lookup editor of the caller that opened this form, or Nothing. FormClosed refreshes it only
    ''' when a save succeeded during this session.
    ''' </summary>
    Dim HivoLookUp As LookUpEdit

    ''' <summary>
    ''' A form ID-ja
    ''' </summary>
    ''' <remarks></remarks>
    Dim FormID As String = CallerVerifier.GetString2(-1144210360)

    ''' <summary>
    ''' A form adatai
    ''' </summary>
    ''' <remarks></remarks>
    Dim fd As ProcessingState.ColumnLists = Nothing

    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout. Its count sets the size of PrimaryKulcsLista and
    ''' PosztazonositoLista, and the save passes it on.
    ''' </summary>
    Dim FormIniOszlopLista As New List(Of String)

    Dim MegnevezesOszlop As String
    ''' <summary>
    ''' Key column name from the constructor, which defaults to "SortId". Deletion, saving, the
    ''' focus search and the closing query all use it.
    ''' </summary>
    Dim KulcsOszlop As String
    Dim TablaDt As String
    Dim KeresettErtek As String
    Dim TablaNev As String
    ''' <summary>
    ''' Built once on Load from TablaNev, TablaWhere and TablaOrderOszlop. Poszt reuses it on every
    ''' reload.
    ''' </summary>
    Dim LekerdezesSql As String
    Dim TablaWhere As String
    Dim TablaOrderOszlop As String

    ''' <summary>
    ''' Holds one blank string per layout column and is created only after ApplyColumnLayout has
    ''' filled FormIniOszlopLista.
    ''' </summary>
    Dim PrimaryKulcsLista As New List(Of String)
    Dim PosztazonositoLista As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet written to the database.
    ''' CollectAndDeleteSelectedRows fills it, the save consumes it, and a successful reload clears
    ''' it.
    ''' </summary>
    Dim TorlesLista As New List(Of String)
    Dim FormIniMegnevezesLista As New List(Of String)
    Dim FormIniAutoIncrementLista As New List(Of String)

    ''' <summary>
    ''' Repository lookup of the caller, rebuilt on close after a successful save so that other
    ''' grids see the new rows.
    ''' </summary>
    Dim HivoRepositoryLookUp As RepositoryItemLookUpEdit

    ''' <summary>
    ''' A megjelenő lista elemszáma
    ''' </summary>
    ''' <remarks></remarks>
    Dim maxsor As Integer = 0

    ''' <summary>
    ''' Adatváltozás történt-e
    ''' </summary>
    ''' <remarks></remarks>
    Dim ValtozasTortent As Boolean = False

    ''' <summary>
    ''' Set when the permission check on Load fails, so FormClosing skips the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim Bezar As Boolean = False

    ''' <summary>
    ''' Stores the caller's editors and the value to focus for use on Load and close. The two toggle
    ''' buttons are shown or hidden here, and Load later applies their checked state to the grid.
    ''' </summary>
    Public Sub New(Optional ByVal kulcsOszlopNev As String = "SortId", Optional ByVal cim As String = "", Optional ByVal keresendoErtek As String = "-1", Optional ByVal keresoLathato As Boolean = True, Optional ByVal szuroLathato As Boolean = True, Optional ByVal egyebOpcio As Boolean = True, Optional ByVal lookUp As LookUpEdit = Nothing, Optional ByVal repositoryLookUp As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        KulcsOszlop = kulcsOszlopNev
        If cim.Length > 0 Then Text = cim
        HivoLookUp = lookUp
        HivoRepositoryLookUp = repositoryLookUp
        KeresettErtek = keresendoErtek
        If keresoLathato Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If szuroLathato Then AutoFilterRowItem.Visibility = BarItemVisibility.Always Else AutoFilterRowItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Window bounds are saved on every close. The lookup work below runs only if Mentes reported
    ''' success at least once.
    ''' </summary>
    Private Sub RecordGridForm50_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)

        'ha ValtozasTortent értéke igaz
        If ValtozasTortent Then
            If HivoLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(HivoLookUp)

                ' The lookup value is replaced only when its current value fails validation and
                ' the grid holds more rows than right after loading. For example, if 10 rows were
                ' loaded and 2 were added and saved, then 12 > 10. The new value comes from a
                ' scalar query built from KulcsOszlop and FormID.
                If Not GridHelper.ValidateLookUpEdit(HivoLookUp, String.Empty, False, False) And GridView.DataRowCount > maxsor Then HivoLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & KulcsOszlop & CallerVerifier.GetString2(-1144201438) & FormID)
            End If
            If HivoRepositoryLookUp IsNot Nothing Then
                GridHelper.InitLookUpRepository(HivoRepositoryLookUp)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Any exception in this handler is swallowed, so the form then closes without further
    ''' prompting.
    ''' </summary>
    Private Sub RecordGridForm50_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bezar Then
                Exit Sub
            End If
            'Ha nem voltak adatváltozások akkor nincs további teendő
            If GridHelper.HasPendingChangesOrDeletions(GridView, TorlesLista) Then
                'Ha van még mentésre váró adat akkor kérdezzünk rá, hogy mi legyen vele
                Dim valasz As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Yes saves first. No falls through and closes, discarding the edits. Cancel keeps
                ' the form open.
                If valasz = DialogResult.Yes Then
                    'Mentési kérés esetén bezárjuk az editort
                    GridView.CloseEditor()

                    ' UpdateCurrentRow runs ValidateRow. If the current row is rejected, nothing
                    ' is saved. Mentes(False) skips the reload because the form is closing.
                    ' Closing is cancelled when the row is rejected or the save does not succeed.
                    If GridView.UpdateCurrentRow Then
                        Mentes(False)
                        ' If the save failed, changes or deletions are still pending, so closing
                        ' is cancelled rather than losing them.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, TorlesLista) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If

                ElseIf valasz = DialogResult.Cancel Then

                    e.Cancel = True

                End If
            End If
        Catch
            'Hiba esetén nem szakítja meg a program működését
        End Try
    End Sub

    ''' <summary>
    ''' Feeds the unbound color column added in KomponentOszlop. It reads a hidden stored text
    ''' column and converts it to a Color. On edit, it writes the Color's Name back into that stored
    ''' column, so the save sees a normal cell change. e.ListSourceRowIndex indexes the data source
    ''' rather than the visible order, so sorting and filtering do not mix up rows.
    ''' </summary>
    Private Sub GridView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles GridView.CustomUnboundColumnData

        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        Dim t As DataView = TryCast(View.DataSource, DataView)

        If e.IsGetData Then

            e.Value = AppHelper.ParseColorName(t(e.ListSourceRowIndex)(CallerVerifier.GetString2(-1144217373)).ToString)

        Else
            t(e.ListSourceRowIndex)(CallerVerifier.GetString2(-1144217373)) = CType(e.Value, Color).Name
        End If

    End Sub

    ''' <summary>
    ''' Reloads the grid from LekerdezesSql behind a wait form. It is used on Load, by the reload
    ''' button and after a save that asks for display.
    ''' </summary>
    Private Sub Poszt()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            'Adatok lekérdezése
            Dim table As DataTable = DataAccess2.FillDataTable(LekerdezesSql, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            ' Binding a new table discards any unsaved edits still in the grid.
            DataGrid.DataSource = table

            ' Pending deletions belong to the old data, so they are dropped once the reload succeeds.
            TorlesLista.Clear()

        Catch ex As Exception
            ' The wait form is closed before the error box so it does not cover it. The Finally
            ' block closes it again on every path.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#Region "Főmenü beállítások"

    Private Sub Posz_frissites(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Poszt()
    End Sub

#End Region

    ''' <summary>
    ''' Only Yes proceeds. The selected rows leave the grid at once, but the database changes only
    ''' when Mentes writes TorlesLista.
    ''' </summary>
    Private Sub Adatok_torles(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim valasz4 As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If valasz4 <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, TorlesLista, KulcsOszlop)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets widths for three columns and makes the first one read-only with shaded cells. It hides
    ''' the stored color column and appends an unbound Object column that uses a color editor. An
    ''' exception stops the remaining steps silently.
    ''' </summary>
    Private Sub KomponentOszlop(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns(CallerVerifier.GetString2(-1144201412)).Width = 50
            GridView.Columns(CallerVerifier.GetString2(-1144201412)).OptionsColumn.AllowEdit = False

            GridView.Columns(CallerVerifier.GetString2(-1144201457)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144201443)).Width = 100

            GridView.Columns(CallerVerifier.GetString2(-1144201412)).AppearanceCell.BackColor = Color.DeepSkyBlue
            GridView.Columns(CallerVerifier.GetString2(-1144201412)).AppearanceCell.BackColor2 = Color.LightCyan

            GridView.Columns(CallerVerifier.GetString2(-1144217373)).Visible = False
            Dim column As GridColumn = GridView.Columns.AddField(CallerVerifier.GetString2(-1144217345))
            ' Columns.Count already includes the column just added, so this places it last.
            column.VisibleIndex = GridView.Columns.Count
            column.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Dim upeBirtokosValto2 As New RepositoryItemColorEdit
            upeBirtokosValto2.ShowCustomColors = False
            column.ColumnEdit = upeBirtokosValto2

        Catch

        End Try

    End Sub

#Region "Űrlapbetöltés"

    ''' <summary>
    ''' The order of steps matters: schema, layout values, query, first fill, row baseline, column
    ''' layout, key lists, toggles, extra column, then the focus search.
    ''' </summary>
    Private Sub Napplo_naplozas(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' When the feature is not allowed, Bezar is set so that the Close call does not
            ' trigger the unsaved-changes prompt.
            If Not MainMenuHelper.IsFeatureAllowed(96, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 96 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Bezar = True
                Me.Close()
            End If
            'Űrlap formázása
            FormLauncher.RestoreFormBounds(Me, 690, 600)
            ' A schema without Fields closes the form before any query is built.
            fd = DataAccess2.GetTableSchema(FormID)

            If fd.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Puts layout values for four columns into fd before ApplyColumnLayout reads fd.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144201457), CallerVerifier.GetString2(-1144223804), fd)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144201443), CallerVerifier.GetString2(-1144217415), fd)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144217373), CallerVerifier.GetString2(-1144232501), fd)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144201412), CallerVerifier.GetString2(-1144246835), fd)

            TablaNev = CallerVerifier.GetString2(-1144223819) & FormID
            TablaWhere = String.Empty
            TablaOrderOszlop = CallerVerifier.GetString2(-1144201412)

            'Adatok lekérdezése
            LekerdezesSql = DataAccess.JoinNonEmpty(TablaNev, TablaWhere, TablaOrderOszlop)

            Poszt()

            ' Row count right after the first fill. FormClosed compares against it to detect added
            ' rows.
            maxsor = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, fd, FormIniOszlopLista)

            ' Created only now because their length depends on FormIniOszlopLista, which
            ' ApplyColumnLayout has just filled.
            PrimaryKulcsLista = DataAccess.CreateBlankStrings(FormIniOszlopLista.Count)
            PosztazonositoLista = DataAccess.CreateBlankStrings(FormIniOszlopLista.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' The handlers read only the Checked state, so calling them with Nothing applies the
            ' initial toggle state to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            KomponentOszlop(GridView)

            ' Forces the grid to create its rows now, so FocusRowByValue can find one before the
            ' form is shown.
            DataGrid.ForceInitialize()

            ' The search runs unless KeresettErtek equals a fixed marker string.
            If KeresettErtek <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(GridView, KeresettErtek, KulcsOszlop)
            End If
        Catch ex As Exception
            'Ablak nyitáskor jelenik meg a hibaszöveg
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

#End Region

#Region "Főmenü beállítás gombjai"

    Private Sub Nyomtatasi_nezet(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintButtonItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments. Both the permission and the visibility of the
    ''' find panel follow the Checked state.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If

    End Sub

    ''' <summary>
    ''' Autofilter sor megjelenítése
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the value being typed. UpdateCurrentRow runs ValidateRow, and the save
    ''' with reload happens only when the row is accepted.
    ''' </summary>
    Private Sub Mentes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then Mentes(True)
    End Sub

#End Region

    ''' <summary>
    ''' Megjelenit chooses whether a successful save reloads the grid. SaveItem stays disabled while
    ''' this runs and is re-enabled in Finally, even after an error. ValtozasTortent is set only
    ''' when SaveModifiedGridRows returns True.
    ''' </summary>
    Private Sub Mentes(Megjelenit As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, FormID, TablaNev, KulcsOszlop, fd, FormIniOszlopLista, PrimaryKulcsLista, TorlesLista, Nothing, Nothing, True) Then
                ValtozasTortent = True

                If Megjelenit Then Poszt()

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged

    End Sub

    ''' <summary>
    ''' Hibás sor esetén megjelenő hibaablak mellőzése
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' A rejected row therefore makes UpdateCurrentRow return False with no message, and the
        ' save and closing paths check that result.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Four columns must be non-empty. Each check receives e and can mark the row invalid.
    ''' Exceptions are swallowed and leave e as it stands.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow

        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144201412), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144201457), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144201443), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144217373), e, True)

        Catch

        End Try

    End Sub

#Region "Kontextus menü elemei kattintásának kezelése"

    ''' <summary>
    ''' The context menu reuses the toolbar handlers, which ignore their arguments, so Nothing is
    ''' passed.
    ''' </summary>
    Private Sub Mentes_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        Mentes_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub Torles_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Adatok_torles(Nothing, Nothing)
    End Sub

    Private Sub uj_sor_hozzaadasa(sender As System.Object, e As System.EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub Osszeskijeloles(sender As System.Object, e As System.EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub Osszeskijeloles_torles(sender As System.Object, e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

#End Region

    Private Sub UjSor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' Applies only when the focused column's Tag holds an Integer and the active editor is
            ' a text box.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim editorBeallitas As RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                Dim oszlop As GridColumn = GridView.FocusedColumn
                Dim argumentumok As Object() = New Object() {oszlop.Tag}
                Dim visszairas As Boolean() = New Boolean() {True}
                ' A Math method, named by the string here, is called late-bound with the Tag as
                ' its argument, and its result becomes the editor's MaxLength. The True in
                ' visszairas lets a ByRef argument be copied back into the Tag.
                Dim eredmeny As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), argumentumok, Nothing, Nothing, visszairas)
                If visszairas(0) Then oszlop.Tag = argumentumok(0)
                editorBeallitas.MaxLength = CInt(eredmeny)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Gives a new row a key one above the largest value in the first column. For example, existing
    ''' values 3, 7 and 5 give 8, and an empty grid gives 1. An exception leaves the cell unset.
    ''' </summary>
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow

#Region "Beállítjuk az alapértelmezett értéküket"

        Try
            Dim i As Integer = 0
            For k As Integer = 0 To GridView.DataRowCount - 1
                If GridView.GetRowCellValue(k, CallerVerifier.GetString2(-1144201412)) > i Then
                    i = GridView.GetRowCellValue(k, CallerVerifier.GetString2(-1144201412))
                End If
            Next

            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144201412)), i + 1)

        Catch

        End Try
#End Region

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the toolbar buttons.
    ''' </summary>
    Private Sub RecordGridForm50_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then UjSor_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Mentes_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Adatok_torles(Nothing, Nothing)
    End Sub

End Class
