' Shows the rows of one database table, chosen by SzuroID, in a DevExpress grid where the user can
' add, edit and delete rows and then save. Load checks a feature permission, reads the table
' schema into _AdatSzuro, builds the query target _TargId, fills the grid, records the starting
' row count and applies the column layout. Deleted row keys pile up in _Visszas until the save
' path, FillGrid(Boolean), writes edits and deletions together and sets ProtectedVarForm on
' success. On closing, unsaved work brings up a Yes/No/Cancel prompt. After a successful save,
' closing the form refreshes the lookup editors the caller passed in.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm17
    ''' <summary>
    ''' Table key used in four places: the schema lookup, the table name built in Load, the save
    ''' call and the scalar query run on close.
    ''' </summary>
    Private SzuroID As String = CallerVerifier.GetString2(-1144213632)

    ''' <summary>
    ''' Filled by GetTableSchema in Load. If its Fields is Nothing, the form closes without loading
    ''' any data.
    ''' </summary>
    Private _AdatSzuro As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Keys of rows removed by CollectAndDeleteSelectedRows. The save call receives them,
    ''' FillGrid() clears them on every reload, and the closing check counts them as pending
    ''' changes.
    ''' </summary>
    Private _Visszas As List(Of String) = New List(Of String)
    Private _TargId As String
    Private _tMezo As String
    Private _tTabla As String
    Private _tSsql0 As String
    Private _tMezoVisszas As String
    Private _tSort As String
    Private _eMezok As List(Of String) = New List(Of String)
    Private _Mezok As List(Of String) = New List(Of String)
    Private lista As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Row count taken right after the first fill. On close, a larger count means rows were added;
    ''' for example, 5 loaded and 6 after saving lets the close handler query a new value for the
    ''' caller's lookup.
    ''' </summary>
    Private masZszam As Integer = 0
    ''' <summary>
    ''' Only FillGrid(Boolean) sets this to True, after a successful save. It gates all the lookup
    ''' refreshing in FormClosed.
    ''' </summary>
    Private ProtectedVarForm As Boolean = False

    Private VezNincs As RepositoryItemLookUpEdit
    Private FoMezo As LookUpEdit
    Private Mm As RepositoryItemTextEdit
    ''' <summary>
    ''' Set when the permission check fails, so that FormClosing skips the unsaved-changes prompt
    ''' while the form closes itself.
    ''' </summary>
    Private Meddig_Vane_Nyitva As Boolean = False

    ''' <summary>
    ''' pMezoAl names the column whose values identify rows for deletion, saving, focusing and the
    ''' close query. A non-empty passs replaces the caption. sort is a value to focus after loading.
    ''' bFind and id_show control whether the find and filter-row toolbar items are visible.
    ''' </summary>
    Public Sub New(Optional ByVal pMezoAl As String = "Id", Optional ByVal passs As String = "", Optional ByVal sort As String = "-1", Optional ByVal bFind As Boolean = True, Optional ByVal id_show As Boolean = True, Optional ByVal bzo As Boolean = True,
                   Optional ByVal LookupString As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal LookupStringGrid As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _tMezoVisszas = pMezoAl
        If passs.Length > 0 Then Text = passs
        FoMezo = LookupString
        VezNincs = LookupStringGrid
        _tSort = sort


        If bFind Then findPanelItem.Visibility = BarItemVisibility.Always Else findPanelItem.Visibility = BarItemVisibility.Never
        If id_show Then filterRowItem.Visibility = BarItemVisibility.Always Else filterRowItem.Visibility = BarItemVisibility.Never

    End Sub
    ''' <summary>
    ''' Window bounds are saved on every close. The caller's lookups are touched only if something
    ''' was saved.
    ''' </summary>
    Private Sub RecordGridForm17_FormClosed(sende As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If (ProtectedVarForm) Then

            If (Not FoMezo Is Nothing) Then
                GridHelper.RefreshLookUpValue(FoMezo)
                ' The editor's value changes only when its current value fails validation and rows
                ' were added since loading.
                If Not GridHelper.ValidateLookUpEdit(FoMezo, String.Empty, False, False) And (gridView.DataRowCount > masZszam) Then
                    FoMezo.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & _tMezoVisszas & CallerVerifier.GetString2(-1144201438) & SzuroID)
                End If
            End If
            ' The grid-side lookup repository is re-initialised so that grids using it pick up the
            ' saved rows.
            If (Not VezNincs Is Nothing) Then
                GridHelper.InitLookUpRepository(VezNincs)
            End If


        End If
    End Sub


    ''' <summary>
    ''' Yes saves without reloading and keeps the form open if the row fails to commit or changes
    ''' remain pending. Cancel keeps the form open. No closes the form and discards the changes.
    ''' Exceptions are swallowed, so an error never blocks closing.
    ''' </summary>
    Private Sub RecordGridForm17_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If (Meddig_Vane_Nyitva) Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(gridView, _Visszas) Then
                Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                                                 TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                                 MessageBoxButtons.YesNoCancel,
                                                                 MessageBoxIcon.Question,
                                                                 MessageBoxDefaultButton.Button2)

                If result = DialogResult.Yes Then


                    ' CloseEditor pushes the open cell's value into the row before
                    ' UpdateCurrentRow validates and commits it.
                    gridView.CloseEditor()
                    If gridView.UpdateCurrentRow Then
                        ' False skips the reload, because the form is about to close.
                        FillGrid(False)
                        If GridHelper.HasPendingChangesOrDeletions(gridView, _Visszas) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides the key column, sets two widths and attaches a numeric editor. If a named column is
    ''' missing, the exception skips the remaining steps silently.
    ''' </summary>
    Private Sub SetGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            gridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            gridView.Columns(CallerVerifier.GetString2(-1144216597)).Width = 160
            gridView.Columns(CallerVerifier.GetString2(-1142506508)).Width = 120
            Mm = GridHelper.CreatePrecisionTextEdit(2, 2)

            gridView.Columns(CallerVerifier.GetString2(-1142506508)).ColumnEdit = Mm
        Catch

        End Try
    End Sub

    Private Sub RecordGridForm17_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Feature 41 must be allowed. Otherwise the splash is closed, the error shows the
            ' feature number, and the flag is set before Close so no save prompt appears.
            If Not MainMenuHelper.IsFeatureAllowed(41, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(41) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Meddig_Vane_Nyitva = True
                Me.Close()
            End If
            ' Restores saved bounds, with 730 x 600 as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 730, 600)

            _AdatSzuro = DataAccess2.GetTableSchema(SzuroID)

            If _AdatSzuro.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' The two layout values are written into _AdatSzuro before ApplyColumnLayout reads it
            ' further down.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144216597), CallerVerifier.GetString2(-1144342076), _AdatSzuro)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142506508), CallerVerifier.GetString2(-1142506554), _AdatSzuro)
            _tTabla = CallerVerifier.GetString2(-1142506569) & SzuroID
            _tSsql0 = String.Empty
            _tMezo = CallerVerifier.GetString2(-1144101327)
            ' _TargId is what FillGrid() passes to FillDataTable, so it must be built before the
            ' first fill.
            _TargId = DataAccess.JoinNonEmpty(_tTabla, _tSsql0, _tMezo)

            FillGrid()
            ' Captured after FillGrid so it reflects the rows the database returned.
            masZszam = gridView.DataRowCount
            GridHelper.ApplyColumnLayout(gridView, _AdatSzuro, _Mezok)
            ' Both lists are sized from _Mezok after ApplyColumnLayout has received it, so the
            ' order of these lines matters.
            _eMezok = DataAccess.CreateBlankStrings(_Mezok.Count)
            lista = DataAccess.CreateBlankStrings(_Mezok.Count)
            gridView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly so the grid matches the items' current checked
            ' state without waiting for a user click.
            findPanelItem_CheckedChanged(Nothing, Nothing)
            filterRowItem_CheckedChanged(Nothing, Nothing)
            SetGridColumns(gridView)
            dataGrid.ForceInitialize()

            ' Focuses the row whose _tMezoVisszas column holds _tSort, unless _tSort equals the
            ' configured sentinel string.
            If _tSort <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(gridView, _tSort, _tMezoVisszas)

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error or an early Close, so the captions are always translated.
            TranslationModule.TranslateForm(Me, mainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from the database and clears _Visszas first, so unsaved deletions are
    ''' dropped. Errors are swallowed, and the wait form is always closed.
    ''' </summary>
    Private Sub FillGrid()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            _Visszas.Clear()
            dataGrid.DataSource = DataAccess2.FillDataTable(_TargId, CallerVerifier.GetString2(-1144099859))

        Catch

        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub
    Private Sub reloadItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles reloadItem.ItemClick
        FillGrid()
    End Sub

    ''' <summary>
    ''' Only Yes removes the selected rows. Their keys go into _Visszas for the next save rather
    ''' than being deleted from the database here.
    ''' </summary>
    Private Sub deleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles deleteItem.ItemClick
        Try
            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                                             TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                                             MessageBoxButtons.YesNoCancel,
                                                             MessageBoxIcon.Question,
                                                             MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(gridView, _Visszas, _tMezoVisszas)

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and the preview items open the preview, so printing always goes through it.
    ''' </summary>
    Private Sub printItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles printItem.ItemClick, printPreviewItem.ItemClick
        gridView.ShowPrintPreview()
    End Sub

    Private Sub findPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles findPanelItem.CheckedChanged

        If findPanelItem.Checked Then
            gridView.OptionsFind.AllowFindPanel = True
            gridView.OptionsFind.AlwaysVisible = True
            gridView.ShowFindPanel()

        Else
            gridView.OptionsFind.AllowFindPanel = False
            gridView.OptionsFind.AlwaysVisible = False
            gridView.HideFindPanel()

        End If

    End Sub

    Private Sub filterRowItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles filterRowItem.CheckedChanged

        gridView.OptionsView.ShowAutoFilterRow = filterRowItem.Checked
    End Sub

    ''' <summary>
    ''' If validation fails in ValidateRow, UpdateCurrentRow returns False and nothing is saved.
    ''' </summary>
    Private Sub saveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles saveItem.ItemClick

        gridView.CloseEditor()

        If gridView.UpdateCurrentRow Then
            FillGrid(True)
        End If
    End Sub

    ''' <summary>
    ''' van selects whether the grid reloads after a successful save. The Save button is disabled
    ''' during the write so it can't be clicked again, and the Finally block re-enables it even
    ''' after an exception.
    ''' </summary>
    Private Sub FillGrid(ByVal van As Boolean)
        Try

            saveItem.Enabled = False
            ' Edits and the deletions in _Visszas are written in this one call. Only a True result
            ' marks the form as having saved.
            If GridHelper.SaveModifiedGridRows(Me, gridView, SzuroID, _tTabla, _tMezoVisszas, _AdatSzuro, _Mezok, _eMezok, _Visszas, Nothing, Nothing, False) Then
                ProtectedVarForm = True
                If (van) Then

                    FillGrid()
                End If
            End If

        Catch

        Finally
            saveItem.Enabled = True

        End Try
    End Sub

    Private Sub gridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridView.CellValueChanged

    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's default error message. The invalid row stays focused, and
    ''' UpdateCurrentRow reports failure to the save paths.
    ''' </summary>
    Private Sub gridView_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gridView.InvalidRowException

        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub gridView_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gridView.ValidateRow

        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Rejects a row whose required column is empty, which blocks both saving and moving
            ' off that row.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144216597), e, True)
        Catch
        End Try
    End Sub

    Private Sub dataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dataGrid.KeyDown


        ' The Delete key asks the same question as the toolbar item and marks rows the same way.
        If e.KeyCode = Keys.Delete Then


            Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                                             TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                                             MessageBoxButtons.YesNoCancel,
                                                             MessageBoxIcon.Question,
                                                             MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(gridView, _Visszas, _tMezoVisszas)

            End If

        End If

    End Sub

    Private Sub saveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveMenuItem.Click
        saveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub deleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteMenuItem.Click
        deleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub newMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newMenuItem.Click

        gridView.AddNewRow()
    End Sub
    Private Sub selectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectAllMenuItem.Click

        gridView.SelectAll()
    End Sub
    Private Sub clearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearSelectionMenuItem.Click

        gridView.ClearSelection()
    End Sub


    Private Sub newItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles newItem.ItemClick

        gridView.AddNewRow()

    End Sub

    Private Sub gridView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.ShownEditor

        Try

            ' A column whose Tag is an Integer caps input length at its absolute value; for
            ' example, a Tag of -50 gives a MaxLength of 50.
            If TypeOf gridView.FocusedColumn.Tag Is Integer AndAlso TypeOf gridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(CType(gridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = Math.Abs(gridView.FocusedColumn.Tag)
            End If

        Catch ex As Exception

            ' Editor-setup failures are shown as a timed alert instead of being raised.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)

        End Try
    End Sub

    Private Sub gridView_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gridView.InitNewRow
        ' New rows start at 0.0 in the numeric column, which also carries the precision editor
        ' from SetGridColumns.
        Me.gridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1142506508), 0.0)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F5 adds a row, F6 saves and F7 deletes, each through the same handler
    ''' its toolbar item uses.
    ''' </summary>
    Private Sub RecordGridForm17_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            newItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            saveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            deleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
