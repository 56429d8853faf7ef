' A data-grid editor for one table: it loads the rows, lets the user edit, add, delete, search and
' print them, and writes changes back through GridHelper. Load reads the table schema, builds the
' query from a filter, an optional restriction and an order part, fills the grid, then lays out
' the columns and attaches lookup editors. The sNewRows list is shared by the reload, delete, save
' and pending-change checks. Closing asks whether unsaved changes should be saved, and it
' refreshes the lookup that opened the form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm12


#Region "Declarations"

    Private callingLookUp As LookUpEdit
    Private sDBName As String
    ''' <summary>
    ''' Schema of sDBName, read in Load; it is passed to the layout, filter and save helpers.
    ''' </summary>
    Private fFormInfo As ProcessingState.ColumnLists = Nothing
    Private sSearchCols As List(Of String) = New List(Of String)
    Private sCaption As String
    Private sPrimaryCol As String
    ''' <summary>
    ''' Key under which ApplyColumnWidths handles this grid's column widths.
    ''' </summary>
    Private sGridView As String = CallerVerifier.GetString2(-1144856419)
    ''' <summary>
    ''' sSql is the query ReloadData runs; sGridFilter is also handed to the save helper, and
    ''' sCreate holds the optional restriction from iSet or iToID.
    ''' </summary>
    Private sCustomWhere, sGridFilter, sSql, sCreate, sOrder As String
    Private sComparisonHeader As List(Of String) = New List(Of String)
    Private sComparisonError As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Tracks rows added since the last reload; ReloadData clears it, and the delete, save and
    ''' pending-change helpers all read or update it.
    ''' </summary>
    Private sNewRows As List(Of String) = New List(Of String)
    Private sCreateHeader As List(Of String) = New List(Of String)
    Private sCreateError As List(Of String) = New List(Of String)
    Private dlkFields As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private dlkSollkonto As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    ''' <summary>
    ''' When above zero, iSet and iToID narrow the query, prefill new rows and hide the matching
    ''' column; zero means no restriction.
    ''' </summary>
    Private iSet As Integer
    Private iToID As Integer

#End Region

    Public Sub New(ByVal dbName As String, Optional ByVal primaryCol As String = "Id", Optional ByVal strCaption As String = "", Optional ByVal customWhere As String = "-1", Optional ByVal EditAllowed As Boolean = True, Optional ByVal DeleteAllowed As Boolean = True, Optional ByVal OpenSingleAllowed As Boolean = True, Optional ByVal esForm As LookUpEdit = Nothing, Optional ByVal pSet As Integer = 0, Optional ByVal pToID As Integer = 0)
        InitializeComponent()
        sDBName = dbName
        sPrimaryCol = primaryCol

        iSet = pSet
        iToID = pToID
        If strCaption.Length > 0 Then Me.Text = strCaption 'Verwendung eines anderen Captions für das Formular
        callingLookUp = esForm
        sCustomWhere = customWhere

        ' EditAllowed only decides whether the find-panel toggle is shown, and DeleteAllowed only
        ' decides whether the auto-filter toggle is shown.
        If EditAllowed = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If DeleteAllowed = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Das Formular wird geschlossen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DataGridForm12_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Clears the registration made in Load, so the registry no longer points to a closed
            ' form.
            ServiceRegistry.SetDataGridForm12(Nothing)
            FormLauncher.SaveFormBounds(Me)

            If Not callingLookUp Is Nothing Then
                ' Re-reads the value of the lookup that opened this grid so it shows what was
                ' edited here.
                GridHelper.RefreshLookUpValue(callingLookUp)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Das Formular wird geschlossen, Daten speichern
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DataGridForm12_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            'Nachfragen, ob Daten gespeichert werden sollen
            Dim iDialogResult As Integer
            ' The prompt appears only when rows were changed, added or deleted; No lets the form
            ' close and drops the changes.
            If GridHelper.HasPendingChangesOrDeletions(GridView, sNewRows) Then
                iDialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If iDialogResult = DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' If the current row fails validation or the save fails, the form stays open.
                    If GridView.UpdateCurrentRow() Then
                        ' No reload is requested because the form is about to close; the second
                        ' pending check keeps the form open if the save left anything unsaved.
                        SaveData(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, sNewRows) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf iDialogResult = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Das Formular wird eingeblendet
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DataGridForm12_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Registers this instance; FormClosed clears it again.
            ServiceRegistry.SetDataGridForm12(Me)
            FormLauncher.RestoreFormBounds(Me, 900, 790)

            fFormInfo = DataAccess2.GetTableSchema(sDBName)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144451512), CallerVerifier.GetString2(-1144679186), fFormInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144451526), CallerVerifier.GetString2(-1144855954), fFormInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144247508), CallerVerifier.GetString2(-1144856045), fFormInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144247524), CallerVerifier.GetString2(-1144241714), fFormInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144251491), CallerVerifier.GetString2(-1144204378), fFormInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144254003), CallerVerifier.GetString2(-1144024499), fFormInfo)

            sCreate = String.Empty
            sOrder = CallerVerifier.GetString2(-1144101327)
            ' If both values are above zero, the iToID line overwrites the iSet one, so iSet=3 and
            ' iToID=7 restrict by 7 alone.
            If iSet > 0 Then sCreate = CallerVerifier.GetString2(-1144855606) & CStr(iSet)
            If iToID > 0 Then sCreate = CallerVerifier.GetString2(-1144855590) & CStr(iToID)

            sGridFilter = CallerVerifier.GetString2(-1144855638)

            ' When the fetched filter text is empty, a value list is built from the schema fields
            ' instead.
            If sGridFilter.Length = 0 Then
                sGridFilter = SqlClauseBuilder.BuildArrayValueList(sDBName, fFormInfo.Fields, True)
            End If
            ' Joins filter, restriction and order part into the query text that ReloadData runs.
            sSql = DataAccess.JoinNonEmpty(sGridFilter, sCreate, sOrder)

            ' The data must be loaded before the layout, hide and lookup steps below, because they
            ' look up grid columns by key.
            ReloadData()
            ' Fills sSearchCols, so the two comparison lists below are sized only after this call.
            GridHelper.ApplyColumnLayout(GridView, fFormInfo, sSearchCols)
            ' Hides the column whose key also serves as the order part and as the value member of
            ' the lookups.
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            sComparisonHeader = DataAccess.CreateBlankStrings(sSearchCols.Count)
            sComparisonError = DataAccess.CreateBlankStrings(sSearchCols.Count)
            GridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly so the find panel and filter row match the toggles'
            ' initial checked state.
            cSearchPanelSearch(Nothing, Nothing)
            cFilterToggle(Nothing, Nothing)
            SetRepositoryItemLookup()
            SetRepositoryItemLookup(GridView)
            ' When customWhere differs from this fixed text, it is treated as a primary-key value
            ' and the matching row is focused.
            If sCustomWhere <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(GridView, sCustomWhere, sPrimaryCol)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

#Region "Daten laden"

    Private Sub ReloadData()
        ' Daten von Datenbank auslesen
        Try
            ' The wait form is closed in Finally so it also goes away when the query throws; on an
            ' error the previous DataSource stays bound.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' New-row tracking refers to the old data source, so it is reset before rebinding.
            sNewRows.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(sSql, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Public Sub OnRefreshClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        ReloadData()
    End Sub

#End Region

#Region "Löschen"

    Private Sub cDeleteData(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        'Datensatz löschen
        Try
            Dim iDialogResult As Integer
            iDialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Only Yes continues; No and Cancel both leave the rows untouched.
            If iDialogResult <> DialogResult.Yes Then Exit Sub

            ' Deletes the selected rows and updates sNewRows for rows that were never saved; the
            ' Delete key runs the same path.
            GridHelper.CollectAndDeleteSelectedRows(GridView, sNewRows, sPrimaryCol)

        Catch
        End Try
    End Sub

#End Region

#Region "Drucken"

    Private Sub cPrintClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        'Aufruf Drucken
        GridView.ShowPrintPreview()
    End Sub

#End Region

#Region "Hilfsfeature"

    Private Sub cSearchPanelSearch(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        'Suchfelder aus- / einblenden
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

    Private Sub cFilterToggle(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        'Filterzeile ein- /ausblenden
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

#End Region

#Region "Speichern"

    Private Sub cSaveData(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        'Daten speichern
        GridView.CloseEditor()
        ' Nothing is saved if the edited row fails ValidateRow.
        If GridView.UpdateCurrentRow() Then
            SaveData(True)
        End If
    End Sub

#End Region

#Region "bearbeiten"

    Private Sub SaveData(ByVal bReload As Boolean)
        Try
            'Aktuelle Daten überprüfen und ggf. speichern
            If GridHelper.SaveModifiedGridRows(Me, GridView, sDBName, sGridFilter, sPrimaryCol, fFormInfo, sSearchCols, sComparisonHeader, sNewRows, Nothing, Nothing, False) Then
                If bReload Then ReloadData()
            End If

        Catch
        End Try
    End Sub

#End Region

#Region "GUI Funktionen"

    Private Sub cCellValueChanged(ByVal sender As System.Object, ByVal e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    ''' <summary>
    ''' Prefills each new row: the two restriction columns get iSet and iToID when set, and four
    ''' flag columns from the layout keys start as False.
    ''' </summary>
    Private Sub cNumberFieldsInitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        'Checkboxen initialisieren
        Try
            If iSet > 0 Then GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144451512)), iSet)
            If iToID > 0 Then GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144451526)), iToID)

            GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144247508)), False)
            GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144247524)), False)
            GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144251491)), False)
            GridView.SetRowCellValue(e.RowHandle, GridView.Columns(CallerVerifier.GetString2(-1144254003)), False)

        Catch
        End Try

    End Sub

    Private Sub cGridInvalidRow(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog, so a row rejected by cValidateRow stays
        ' focused with no message box.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Rejects a row whose two restriction columns are empty; iSet and iToID prefill them, so
    ''' restricted views pass unless the user clears them.
    ''' </summary>
    Private Sub cValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144451512), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144451526), e, True)

        Catch
        End Try
    End Sub

#End Region

#Region "Kontextmenü"

    Private Sub cSaveMenuClick(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        cSaveData(Nothing, Nothing)
    End Sub

    Private Sub cDeleteMenuClick(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        cDeleteData(Nothing, Nothing)
    End Sub

    Private Sub cCreateEntry(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        'Create new entry
        GridView.AddNewRow()

    End Sub

    Private Sub cSelectAll(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        'Alle Elemente auswählen
        GridView.SelectAll()

    End Sub

    Private Sub cClearSelection(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        'Alle Elemente abwählen
        GridView.ClearSelection()

    End Sub

    Private Sub cCreateEntry(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        'Create new entry
        GridView.AddNewRow()

    End Sub

#End Region

#Region "Vorgangsart"

    ''' <summary>
    ''' Binds dlkFields to a lookup source loaded from a built file path and dlkSollkonto to
    ''' MainMenuHelper.ReportTable, then assigns them to the two restriction columns. The columns
    ''' must already exist, so Load calls this after ReloadData.
    ''' </summary>
    Private Sub SetRepositoryItemLookup()
        Try
            ' The path is kept in Tag so cShowForm passes the same editor on to the form it opens.
            dlkFields.Tag = CallerVerifier.GetString2(-1144856296) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144266856), String.Empty, False) & CallerVerifier.GetString2(-1144855885)
            GridHelper.BindRepositoryLookUpFromFile(dlkFields, CStr(dlkFields.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144167427), String.Empty, False, 14)

            DataGrid.RepositoryItems.Add(dlkFields)
            GridView.Columns(CallerVerifier.GetString2(-1144451512)).ColumnEdit = dlkFields

            GridHelper.BindRepositoryLookUpTable(dlkSollkonto, MainMenuHelper.ReportTable, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144855954), String.Empty, False, 12)

            DataGrid.RepositoryItems.Add(dlkSollkonto)
            GridView.Columns(CallerVerifier.GetString2(-1144451526)).ColumnEdit = dlkSollkonto

        Catch
        End Try
    End Sub

    Private Sub SetRepositoryItemLookup(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Applies stored column widths under sGridView; it runs after the lookups are
            ' attached.
            GridHelper.ApplyColumnWidths(Me.DataGrid, GridView, Me, sGridView, False, False)
            ' With a fixed iSet the column holds the same value on every row, so it is hidden, and
            ' the caption is a translated prefix plus the text a scalar query returns for that
            ' iSet.
            If iSet > 0 Then
                GridView.Columns(CallerVerifier.GetString2(-1144451512)).Visible = False
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144855989)) & DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144856030) & iSet.ToString())
            End If
            If iToID > 0 Then GridView.Columns(CallerVerifier.GetString2(-1144451526)).Visible = False

        Catch
        End Try
    End Sub

#End Region

#Region "Tastaturbefehle"

    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        'Nachfrage bei Delete
        If e.KeyCode = Keys.Delete Then
            Dim iDialogResult As Integer
            iDialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If iDialogResult <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(GridView, sNewRows, sPrimaryCol)
        End If
    End Sub

#End Region

#Region "Buttons"

    Private Sub cShowForm(sender As Object, e As EventArgs) Handles OpenFormMenuItem.Click
        'Formular für Neuanlegen etc öffnen
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A new DataGridForm6 is created only when no owned form matching this name could be
            ' activated, so repeated clicks do not open duplicates.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144855705)) Then
                Dim fMessage As New DataGridForm6(CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, dlkFields)
                ' Owning the form keeps it tied to this one and lets ActivateOwnedForm find it on
                ' the next click.
                Me.AddOwnedForm(fMessage)
                fMessage.Show()
            End If

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub cSelectionShowCurrentEditorContent(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        'Edit Control MaxLength ermitteln

        Try
            ' Only columns whose Tag holds an Integer get a length limit, and only when the active
            ' editor is a plain TextEdit.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim props As RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                Dim column As GridColumn = GridView.FocusedColumn
                Dim args() As Object = {column.Tag}
                Dim copyBack() As Boolean = {True}
                ' Calls the Math member named by the fetched text late-bound, with the column Tag
                ' as its argument; the result becomes the editor's MaxLength.
                Dim result As Object = Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), args, Nothing, Nothing, copyBack)
                ' copyBack lets the runtime return a ByRef argument; when it stays True, the value
                ' is written back into the column Tag.
                If copyBack(0) Then column.Tag = args(0)

                props.MaxLength = CInt(result)
            End If

        Catch ex As Exception
            ' A failure only shows a timed alert; the editor keeps its previous MaxLength.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub


#End Region

#Region "Tools"

    Private Sub cShowSecondForm(sender As Object, e As ItemClickEventArgs) Handles SecondFormItem.ItemClick
        ' The host form is shown owned by this form.
        AppHost.AppHost.GetSecondForm().Show(Me)

    End Sub

    Private Sub cShowFirstForm(sender As Object, e As ItemClickEventArgs) Handles FirstFormItem.ItemClick
        AppHost.AppHost.GetFirstForm().Show(Me)

    End Sub

#End Region

End Class
