' Shows the rows linked to the focused row of the window in the PageListForm slot, and lets the
' user add, delete and save those rows. Form_Load registers the window, reads the table schema,
' calls LoadFocusedRowId to build the query and fill the grid, and then sets up the columns.
' Deleted row keys collect in mDelRows until SalvaDati hands them to GridHelper together with the
' edited rows. FocusedRowId is shared state: it filters the query and is written into the link
' column of every new row. Closing asks about unsaved work and can cancel the close.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Grid window for the rows linked to the focused row of the window held in the PageListForm slot. While open it
''' registers itself in the RecordListForm7 slot.
''' </summary>
Public NotInheritable Class RecordListForm7
    ''' <summary>
    ''' Optional lookup editor from the caller; when it is set, it is refreshed on close so it can
    ''' show rows saved here.
    ''' </summary>
    Dim mRefLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ' ============================= Form: INIT Variabili 
    Dim mNomeTabella As String = CallerVerifier.GetString2(-1144674106)
    ''' <summary>
    ''' Schema of mNomeTabella read in Form_Load; a Fields value of Nothing means the read failed
    ''' and the window closes.
    ''' </summary>
    Dim mTable As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Column names filled by ApplyColumnLayout; their count sizes the two blank lists created in
    ''' Form_Load.
    ''' </summary>
    Dim mTableColumnsName As New List(Of String)
    Dim mKey As String
    ''' <summary>
    ''' Key value of the row to focus once the grid is initialized; Form_Load skips the focus step
    ''' when it equals one fixed string.
    ''' </summary>
    Dim mWhereRef As String
    ''' <summary>
    ''' Passed to SaveModifiedGridRows as well as to the query, so a change here affects both
    ''' loading and saving.
    ''' </summary>
    Dim mWhereBase As String
    ''' <summary>
    ''' Full query built by LoadFocusedRowId from the base, the filter and the order, and read by
    ''' Form_LoadDati.
    ''' </summary>
    Dim mStr As String
    Dim mWhereFiltro As String
    Dim mOrderBy As String
    ''' <summary>
    ''' Created as blank strings, one per column, and passed to SaveModifiedGridRows.
    ''' </summary>
    Dim mfkHideColumnsName As New List(Of String)
    Dim mfkToHideColumnsName As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved; emptied only after a successful reload.
    ''' </summary>
    Dim mDelRows As New List(Of String)
    Dim RepositoryItemLookUpEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Id read from the parent's focused row; 0 means there is no parent row, which loads an empty
    ''' grid and leaves new rows unlinked.
    ''' </summary>
    Public FocusedRowId As Integer

    ''' <summary>
    ''' preCaricaRecord sets whether FindItem is visible, abilitaNuovoRecord sets whether
    ''' AutoFilterItem is visible, and abilitaDeleteRecord enables both delete commands.
    ''' </summary>
    Public Sub New(Optional idEntita As String = "Id", Optional titolo As String = "", Optional whereRef As String = "-1", Optional preCaricaRecord As Boolean = True, Optional abilitaNuovoRecord As Boolean = True, Optional abilitaDeleteRecord As Boolean = True, Optional RefLookup As DevExpress.XtraEditors.LookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mKey = idEntita
        If titolo.Length > 0 Then Me.Text = titolo
        mRefLookUpEdit = RefLookup
        mWhereRef = whereRef
        If preCaricaRecord = True Then Me.FindItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If abilitaNuovoRecord = True Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.DeleteItem.Enabled = abilitaDeleteRecord
        Me.DeleteMenuItem.Enabled = abilitaDeleteRecord
    End Sub

    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the RecordListForm7 registration made in Form_Load.
        ServiceRegistry.SetRecordListForm7(Nothing)
        ' Bounds saved here are read back by RestoreFormBounds in Form_Load the next time the
        ' window opens.
        FormLauncher.SaveFormBounds(Me)
        If mRefLookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(mRefLookUpEdit)
    End Sub
    ''' <summary>
    ''' Yes commits the open editor and saves without reloading, then keeps the window open if
    ''' changes are still pending. Cancel keeps it open, and No closes it and drops the changes. An
    ''' exception is swallowed, so the close then goes ahead.
    ''' </summary>
    Private Sub FormAziende_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(GridView, mDelRows) = True Then
                Dim ris As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If ris = DialogResult.Yes Then
                    GridView.CloseEditor()
                    '+++ Esegue l'Aggiornamento o Insert nel Database dopo il Confirm
                    If GridView.UpdateCurrentRow() = True Then
                        SalvaDati(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, mDelRows) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf ris = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Binds a lookup editor to one grid column. Its Tag holds the name passed to
    ''' BindRepositoryLookUpFromFile. Any exception is swallowed, so the column then keeps its plain
    ''' editor.
    ''' </summary>
    Private Sub mVista_ExtraColumns()
        '+++ Richiama il Nome di un Lookup e ne modifica il suo Tag
        Try
            RepositoryItemLookUpEdit1.Tag = CallerVerifier.GetString2(-1144674150)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEdit1, CStr(RepositoryItemLookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144674275), String.Empty, False, 14)
            GridControl.RepositoryItems.Add(Me.RepositoryItemLookUpEdit1)
            GridView.Columns(CallerVerifier.GetString2(-1144314380)).ColumnEdit = Me.RepositoryItemLookUpEdit1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' All three changes share one Try, so a missing column skips the changes that follow it.
    ''' </summary>
    Private Sub mVista_NascondiColonne(ByVal grd As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144673804)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144314380)).Width = 250
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the id from the parent's focused row (DBNull gives 0) and rebuilds mStr, then reloads
    ''' the grid. For example, id 42 gives the filter "ID = 42" plus a fixed suffix, while 0 gives
    ''' "1 = 2", which matches no rows.
    ''' </summary>
    Public Sub LoadFocusedRowId()
        Try
            If ServiceRegistry.GetPageListForm() IsNot Nothing Then
                If ServiceRegistry.GetPageListForm.GetPagesView.GetRowCellValue(ServiceRegistry.GetPageListForm.GetPagesView.FocusedRowHandle, ServiceRegistry.GetPageListForm.GetPagesView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))) IsNot System.DBNull.Value Then
                    FocusedRowId = ServiceRegistry.GetPageListForm.GetPagesView.GetRowCellValue(ServiceRegistry.GetPageListForm.GetPagesView.FocusedRowHandle, ServiceRegistry.GetPageListForm.GetPagesView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327)))
                Else
                    FocusedRowId = 0
                End If
            End If
            ' If the PageListForm slot is empty, FocusedRowId keeps its previous value.
            mWhereBase = CallerVerifier.GetString2(-1144673851)
            If FocusedRowId > 0 Then
                mWhereFiltro = "ID = " & CStr(FocusedRowId) & CallerVerifier.GetString2(-1144100262)
            Else
                mWhereFiltro = "1 = 2"
            End If
            mOrderBy = CallerVerifier.GetString2(-1144101327)
            ' JoinNonEmpty combines the three parts; the query text depends on how it handles each
            ' one.
            mStr = DataAccess.JoinNonEmpty(mWhereBase, mWhereFiltro, mOrderBy)
            Form_LoadDati()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the schema must be read before the layout values are set, and the data
    ''' must be loaded before ApplyColumnLayout and the column tweaks, which need the bound columns.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetRecordListForm7(Me)
            FormLauncher.RestoreFormBounds(Me, 450, 450)
            If ServiceRegistry.GetPageListForm() IsNot Nothing Then
                Me.Top = ServiceRegistry.GetPageListForm().Location.Y
                ' Places this window just right of the parent; a parent at X=100 with width 600
                ' gives Left=700.
                Me.Left = ServiceRegistry.GetPageListForm().Location.X + ServiceRegistry.GetPageListForm.Size.Width
            End If
            mTable = DataAccess2.GetTableSchema(mNomeTabella)
            If mTable.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Close does not leave this method, so it returns here.
                Me.Close()
                Return
            End If
            ' These layout values are stored in mTable so that ApplyColumnLayout can pick them up.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144673804), CallerVerifier.GetString2(-1144254436), mTable)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144314380), CallerVerifier.GetString2(-1144674275), mTable)
            LoadFocusedRowId()
            GridHelper.ApplyColumnLayout(GridView, mTable, mTableColumnsName)
            ' Both lists are sized to the column count, so they must be created after
            ' ApplyColumnLayout has filled mTableColumnsName.
            mfkHideColumnsName = DataAccess.CreateBlankStrings(mTableColumnsName.Count)
            mfkToHideColumnsName = DataAccess.CreateBlankStrings(mTableColumnsName.Count)
            Me.GridView.OptionsView.ColumnAutoWidth = True
            ' Calls the toggle handlers directly so the grid matches the starting checked state of
            ' the bar items.
            FindItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            mVista_ExtraColumns()
            mVista_NascondiColonne(GridView)
            ' Forces the grid to build its rows now so that FocusRowByValue can find the target
            ' row.
            GridControl.ForceInitialize()
            If mWhereRef <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(GridView, mWhereRef, mKey)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after the early return or an error, so the window is always translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads mStr into the grid behind a wait form; Exit Sub inside the Try still runs Finally, so
    ''' the wait form always closes.
    ''' </summary>
    Private Sub Form_LoadDati()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(mStr, CallerVerifier.GetString2(-1144099859))
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            GridControl.DataSource = table
            ' A fresh load has no pending deletions, so the old keys must not be replayed on the
            ' next save.
            mDelRows.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#Region "Menu Path Items"

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Form_LoadDati()
    End Sub

    ''' <summary> Pulsante Path: Elimina Record. </summary>
    Private Sub BarEliminaRecordSelezionato_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        ' F7 and the context menu call this directly, so the enabled state is checked here as
        ' well.
        If Not Me.DeleteItem.Enabled Then Exit Sub
        Try
            Dim s As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If s = DialogResult.Yes Then
                ' Rows are removed from the grid now and their keys kept in mDelRows until
                ' SalvaDati runs.
                GridHelper.CollectAndDeleteSelectedRows(GridView, mDelRows, mKey)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary> Pulsante Path: Stampa Vista Corrente. </summary>
    Private Sub BarStampa_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary> Pulsante Path: Apri la Sezione Cerca. </summary>
    Private Sub FindItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindItem.CheckedChanged
        ' The find panel is both allowed and forced visible together; AllowFindPanel alone would
        ' not show it.
        If FindItem.Checked = True Then
            '+++ Apre la Sezione Cerca
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            '+++ Chiude la Sezione Cerca
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub
    ''' <summary> Pulsante Path: Apri la Sezione Filtri. </summary>
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor commits the cell being edited; without it, the last typed value would not be
        ' saved.
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() = True Then SalvaDati(True)
    End Sub
    ''' <summary>
    ''' SaveItem is disabled while saving to block a second save. The grid is reloaded only when
    ''' ricarica is True and the save reports success; the closing path passes False.
    ''' </summary>
    Private Sub SalvaDati(ByVal ricarica As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, mNomeTabella, mWhereBase, mKey, mTable, mTableColumnsName, mfkHideColumnsName, mDelRows, Nothing, Nothing, False) Then
                If ricarica Then Form_LoadDati()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    ''' <summary> Pulsante Path: Aggiungi Record. </summary>
    Private Sub BarAggiungi_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.GridView.AddNewRow()
    End Sub
#End Region

#Region "Menu Grid"

    Private Sub DataGridInvalidRowException_Method(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction stops the grid from showing its own error dialog for a row that fails
        ' validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Both columns must be non-empty; the first is the link column that InitNewRow fills with
    ''' FocusedRowId.
    ''' </summary>
    Private Sub DataGridValidateRow_Method(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim GUI As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(GUI, CallerVerifier.GetString2(-1144673804), e, True)
            GridHelper.ValidateColumnNotEmpty(GUI, CallerVerifier.GetString2(-1144314380), e, True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub mVista_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' Uses the same confirmation and delete path as the bar button, and also honours the
        ' enabled state.
        If e.KeyCode = System.Windows.Forms.Keys.Delete AndAlso Me.DeleteItem.Enabled Then
            Dim s As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If s = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, mDelRows, mKey)
            End If
        End If
    End Sub
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Me.SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub mnCancella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Me.BarEliminaRecordSelezionato_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This menu item adds a new row, the same as the bar's add command.
    ''' </summary>
    Private Sub iInsMultipla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshMenuItem.Click
        Me.GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.GridView.SelectAll()
    End Sub
    Private Sub BarDeselezionaTutto1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub
#End Region

    ''' <summary>
    ''' When the focused column's Tag is an Integer, sets the text editor's MaxLength from a Math
    ''' function, named by a runtime string, applied to that Tag.
    ''' </summary>
    Private Sub mVista_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.ShownEditor
        Try
            If TypeOf GridView.FocusedColumn.Tag Is Integer Then
                If TypeOf GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    CType(CType(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = CInt(CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {GridView.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("exError: " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Links each new row to the parent id. With an id of 0 the link column stays empty, so
    ''' ValidateRow rejects the row.
    ''' </summary>
    Private Sub mVista_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        If FocusedRowId > 0 Then GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144673804)), FocusedRowId)
    End Sub
    ''' <summary>
    ''' Shortcuts: F5 adds a row, F6 saves, and F7 deletes through the guarded delete handler.
    ''' </summary>
    Private Sub mMain_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then BarAggiungi_Click(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then BarEliminaRecordSelezionato_Click(Nothing, Nothing)
    End Sub
End Class
