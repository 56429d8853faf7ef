' A DevExpress grid form that loads rows from a query and lets the user add, edit, delete and save
' them, then passes the result back to a lookup editor that opened it. Load checks a permission
' and reads the column schema. It builds the load query from a base text plus at most one filter
' chosen from the constructor arguments, fills the grid through GridLoadGroupBy, and only then
' sets up layout, panels and search-lookup editors, because those need the grid's columns. Edited
' rows and the keys gathered in _DeletedKeys are written by Save_Dati through
' GridHelper.SaveModifiedGridRows. Each reload clears that key list. After closing, a successful
' save triggers a refresh of the caller's LookUpEdit or repository item.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class RecordGridForm45
    ''' <summary>
    ''' Caller's lookup editor. After close it is refreshed and may be given a new value when rows
    ''' were added.
    ''' </summary>
    Private _LueCurrent As LookUpEdit
    Dim sqlTabella As String = ""
    ''' <summary>
    ''' Schema read in Load. If its Fields is Nothing, Load stops. It is then passed to column
    ''' layout and to every save.
    ''' </summary>
    Dim _DataSourceLocalize As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout. Its count sets the size of _FilterColumns and
    ''' _MoveColumnsBefore.
    ''' </summary>
    Private _CustomProperty As List(Of String) = New List(Of String)
    Dim _Entita As String
    Dim _CampoChiave As String
    Dim _PrimaryKey As String
    Dim _Filtro As String
    ''' <summary>
    ''' Base query text, passed to the save routine as is. _Comando below is the full load query
    ''' built from it plus _Where and _OrderBy.
    ''' </summary>
    Dim _Comandon As String
    Dim _Comando As String
    Dim _Where As String
    Dim _OrderBy As String

    Dim _FilterColumns As New List(Of String)
    Dim _MoveColumnsBefore As New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved. They are written by Save_Dati and
    ''' cleared on every reload.
    ''' </summary>
    Dim _DeletedKeys As New List(Of String)
    ''' <summary>
    ''' Index-aligned with _DefaultValues: entry i of one pairs with entry i of the other. Load adds
    ''' at most one pair.
    ''' </summary>
    Dim _DefaultColumns As New List(Of String)
    Dim _DefaultValues As New List(Of String)

    Dim _RepoLueCurrent As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Grid row count right after the first load. FormClosed compares it with the current count to
    ''' detect added rows.
    ''' </summary>
    Dim _RowCount As Integer = 0

    ''' <summary>
    ''' Set only after a successful save. It gates the refresh of the caller's editors in
    ''' FormClosed.
    ''' </summary>
    Dim caricamentoFatto As Boolean = False

    Private RILevatoTextEdit_500 As RepositoryItemTextEdit

    Private SearchLookUpEdit_RilevatoRo As New RepositoryItemSearchLookUpEdit
    Private SearchLookUpEdit_Longitudine As New RepositoryItemSearchLookUpEdit
    Private SearchLookUpEdit_Latitudine As New RepositoryItemSearchLookUpEdit
    Private _ColonnaDecode As String
    Private _cFldSource As String
    Private _cFldTarget As String

    ''' <summary>
    ''' Set when the permission check fails, so that FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private lcExitForce As Boolean = False

    Sub New(Optional cChiave As String = "Id",
            Optional cNameWin As String = "",
            Optional cFiltro As String = "-1",
            Optional lShowPrint As Boolean = True,
            Optional lShowNew As Boolean = True,
            Optional lShowDelete As Boolean = True,
            Optional LueCurrent As LookUpEdit = Nothing,
            Optional RepoLueCurrent As RepositoryItemLookUpEdit = Nothing,
            Optional cColDecode As String = "",
            Optional cFldSource As String = "",
            Optional cFldTarget As String = "")

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me._ColonnaDecode = cColDecode
        ' The three filter arguments are checked in Load in this order, and the first non-blank
        ' one decides the filter.
        Me._cFldSource = cFldSource
        Me._cFldTarget = cFldTarget

        ' Key column name, used for focusing the start row, collecting deleted keys and saving.
        Me._CampoChiave = cChiave
        ' The title is replaced only when a name is supplied.
        If cNameWin.Length > 0 Then Me.Text = cNameWin
        '
        Me._LueCurrent = LueCurrent
        Me._RepoLueCurrent = RepoLueCurrent
        '
        Me._Filtro = cFiltro

        ' The print flag drives the find-panel check item's visibility, and the new flag below
        ' drives the auto-filter check item.
        If lShowPrint Then
            Me.FindPanelCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If lShowNew Then
            Me.AutoFilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Form bounds are saved on every close. The caller's editors are touched only if a save
    ''' succeeded during this session.
    ''' </summary>
    Private Sub RecordGridForm45_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If caricamentoFatto Then
            '
            If _LueCurrent IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_LueCurrent)
                ' Because VB's And evaluates both sides, validation always runs. The value is
                ' replaced only when validation fails and rows were added: for example, 10 rows at
                ' load and 11 now assigns the scalar query result.
                If (Not GridHelper.ValidateLookUpEdit(_LueCurrent, String.Empty, False, False)) And DataGridView.DataRowCount > _RowCount Then
                    _LueCurrent.EditValue = DataAccess2.ExecuteScalarInt("" & _CampoChiave & "" & sqlTabella)
                End If
            End If
            '
            If _RepoLueCurrent IsNot Nothing Then
                ' Rebinds the caller's repository lookup so that it can show rows added here.
                GridHelper.InitLookUpRepository(_RepoLueCurrent)
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Yes, the pending cell edit is committed and saved without reload, and the close is
    ''' cancelled if changes remain. On Cancel the form stays open. On No it closes and the changes
    ''' are dropped. Exceptions are swallowed, so the close goes ahead.
    ''' </summary>
    Private Sub RecordGridForm45_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A forced exit from a failed permission check skips the prompt.
            If lcExitForce Then Exit Try
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, _DeletedKeys) Then
                Dim result As DialogResult
                result = XtraMessageBox.Show(TranslationModule.Translate("Sono presenti modifiche ai dati, vuoi salvare prima di uscire ?"), TranslationModule.Translate("Dati Modificati"),
                                             MessageBoxButtons.YesNoCancel,
                                             MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If result = DialogResult.Yes Then
                    '
                    DataGridView.CloseEditor()

                    ' UpdateCurrentRow fails when the row does not pass ValidateRow (for example,
                    ' a blank IdBidone), and the close is then cancelled so the user can correct
                    ' it.
                    If DataGridView.UpdateCurrentRow Then
                        ' Richiama il salvataggio delle modifiche
                        Save_Dati(False)
                        If GridHelper.HasPendingChangesOrDeletions(DataGridView, _DeletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                    '
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works on DataGridView directly. If any named column is missing, the exception ends the
    ''' block, so the widths after it are not set.
    ''' </summary>
    Private Sub Gridview1_Default(g1 As GridView)
        Try
            DataGridView.Columns("Id").Visible = False

            DataGridView.Columns("Dal").Width = 80
            DataGridView.Columns("Al").Width = 70
            DataGridView.Columns("IdBidone").Width = 90
            DataGridView.Columns("rilvRfid_tag").Width = 90

            DataGridView.Columns("RilevatoRo").Width = 120
            DataGridView.Columns("Longitudine").Width = 120
            DataGridView.Columns("Latitudine").Width = 120

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For each of three columns, the query text is stored in the editor's Tag and bound with Id as
    ''' value and the column name as display. The editor is then registered with the grid and
    ''' assigned as the column editor. Any exception stops the rest: if RilevatoRo is missing,
    ''' Latitudine and Longitudine also get no editor.
    ''' </summary>
    Private Sub SetupLookup()
        Try
            Dim defaultView As String = "w3_BidoneConsegnatoLM"
            ' Local mode switches the view name used in the RilevatoRo query.
            If DataAccess.IsLocalMode Then defaultView = "w3_BidoneConsegnatoFR3"

            SearchLookUpEdit_RilevatoRo.Tag = "" & MainMenuHelper.BuildDisplayText("" & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.BuildQualifiedPath("", ""), "RilevatoRo", MainMenuHelper.FeatureOneEnabled, String.Empty) &
                                              "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                                              "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
                                              "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
                                              "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
                                              "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureFiveEnabled, String.Empty) &
                                              "" & defaultView & "" & DataAccess.FormatLabelText("", "" & DataAccess.BaseFolder, False) & ""
            ' The Tag built above is read back as the query to bind.
            GridHelper.BindSearchLookUpFromQuery(SearchLookUpEdit_RilevatoRo, SearchLookUpEdit_RilevatoRo.View, CStr(SearchLookUpEdit_RilevatoRo.Tag), "Id", "RilevatoRo", String.Empty, True)

            DataGrid.RepositoryItems.Add(SearchLookUpEdit_RilevatoRo)
            DataGridView.Columns("RilevatoRo").ColumnEdit = SearchLookUpEdit_RilevatoRo

            '
            defaultView = "w3_Wk_Lookup_LatitudinePistola_FR3"
            If DataAccess.IsLocalMode Then defaultView = "w3_Wk_Lookup_LatitudinePistola_FR3"

            SearchLookUpEdit_Latitudine.Tag = "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & "" & DataAccess.BuildQualifiedPath("", "") &
                                              "" & defaultView & "" & DataAccess.FormatLabelText("", "" & DataAccess.BaseFolder, False) & ""
            GridHelper.BindSearchLookUpFromQuery(SearchLookUpEdit_Latitudine, SearchLookUpEdit_Latitudine.View, CStr(SearchLookUpEdit_Latitudine.Tag), "Id", "Latitudine", String.Empty, True)

            DataGrid.RepositoryItems.Add(SearchLookUpEdit_Latitudine)
            DataGridView.Columns("Latitudine").ColumnEdit = SearchLookUpEdit_Latitudine
            '
            SearchLookUpEdit_Longitudine.Tag = "" & DataAccess.FormatLabelText("", "", False) & ""
            GridHelper.BindSearchLookUpFromQuery(SearchLookUpEdit_Longitudine, SearchLookUpEdit_Longitudine.View, CStr(SearchLookUpEdit_Longitudine.Tag), "Id", "Longitudine", String.Empty, True)

            DataGrid.RepositoryItems.Add(SearchLookUpEdit_Longitudine)
            DataGridView.Columns("Longitudine").ColumnEdit = SearchLookUpEdit_Longitudine

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The steps must run in this order: permission, schema, query, data load, layout, editors,
    ''' start-row focus. Column-dependent steps fail if they run before the grid is filled.
    ''' </summary>
    Private Sub FormNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '
            If Not MainMenuHelper.IsFeatureAllowed(163, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("") & 163 & "" & AppHelper.AppInfo, TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                lcExitForce = True
                Me.Close()
            End If

            '
            FormLauncher.RestoreFormBounds(Me, 880, 600)
            '
            _DataSourceLocalize = DataAccess2.GetTableSchema(sqlTabella)
            If _DataSourceLocalize.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Manca il campo Column in jxAbilitaDato"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("Dal", "Dal", _DataSourceLocalize)
            GridHelper.SetColumnLayoutValue("Al", "Al", _DataSourceLocalize)
            ' Unlike the other calls, IdBidone is paired with NomeBidone rather than with its own
            ' name.
            GridHelper.SetColumnLayoutValue("IdBidone", "NomeBidone", _DataSourceLocalize)
            GridHelper.SetColumnLayoutValue("rilvRfid_tag", "rilvRfid_tag", _DataSourceLocalize)
            GridHelper.SetColumnLayoutValue("RilevatoRo", "RilevatoRo", _DataSourceLocalize)
            GridHelper.SetColumnLayoutValue("Longitudine", "Longitudine", _DataSourceLocalize)
            GridHelper.SetColumnLayoutValue("Latitudine", "Latitudine", _DataSourceLocalize)
            '
            _Comandon = "" & sqlTabella

            ' The first non-blank argument wins. For example, a blank cColDecode and cFldSource
            ' "7" give a filter on the source value and a default of "7" for Longitudine. If all
            ' three are blank, there is no filter.
            If _ColonnaDecode = String.Empty And _cFldSource = String.Empty And _cFldTarget = String.Empty Then
                _Where = String.Empty
            ElseIf _ColonnaDecode.Length > 0 Then
                _Where = "" & _ColonnaDecode & ""
                _DefaultColumns.Add("RilevatoRo")
                _DefaultValues.Add(_ColonnaDecode)
            ElseIf _cFldSource.Length > 0 Then
                _Where = "" & _cFldSource & ""
                _DefaultColumns.Add("Longitudine")
                _DefaultValues.Add(_cFldSource)
            ElseIf _cFldTarget.Length > 0 Then
                _Where = "" & _cFldTarget & ""
                _DefaultColumns.Add("Latitudine")
                _DefaultValues.Add(_cFldTarget)
            End If

            _OrderBy = ""
            ' JoinNonEmpty combines the base query, filter and ordering into the load query.
            _Comando = DataAccess.JoinNonEmpty(_Comandon, _Where, _OrderBy)

            GridLoadGroupBy()
            ' Baseline row count for the added-rows check in FormClosed.
            _RowCount = DataGridView.DataRowCount()

            GridHelper.ApplyColumnLayout(DataGridView, _DataSourceLocalize, _CustomProperty)
            ' Both lists get one blank entry per custom property, so their indexes line up with
            ' _CustomProperty.
            _FilterColumns = DataAccess.CreateBlankStrings(_CustomProperty.Count)
            _MoveColumnsBefore = DataAccess.CreateBlankStrings(_CustomProperty.Count)
            '
            DataGridView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers directly applies the check items' initial states to the view.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)
            SetupLookup()
            Gridview1_Default(DataGridView)

            ' Forces the grid to build its views now, after the editors and widths are set, before
            ' a row is focused.
            DataGrid.ForceInitialize()

            '
            If _Filtro <> "-1" Then
                GridHelper.FocusRowByValue(DataGridView, _Filtro, _CampoChiave)
            End If
        Catch ex As Exception
            ' Load errors are shown for 10000 ms rather than thrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading failed.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a freshly filled table, so unsaved edits in the old
    ''' table are no longer shown. Pending deletions are cleared first. The wait form closes in
    ''' Finally even when the query fails.
    ''' </summary>
    Private Sub GridLoadGroupBy()

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            _DeletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(_Comando, "")

        Catch exc As Exception
            GridHelper.ShowTimedAlert(exc.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads without asking, dropping unsaved edits and pending deletions.
    ''' </summary>
    Private Sub XtraBars_BarButtonRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadButton.ItemClick
        GridLoadGroupBy()
    End Sub

    ''' <summary>
    ''' Only Yes deletes. The keys of the selected rows go into _DeletedKeys and reach the database
    ''' only at the next save.
    ''' </summary>
    Private Sub XtraBars_BarButtonDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteButton.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, _DeletedKeys, _CampoChiave)
            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Print and preview both open the same print preview.
    ''' </summary>
    Private Sub XtraBars_BarButtonPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintButton.ItemClick, PreviewButton.ItemClick
        DataGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments, so it must not use sender or e.
    ''' </summary>
    Private Sub FindPanelCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked Then
            Me.DataGridView.OptionsFind.AllowFindPanel = True
            Me.DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            Me.DataGridView.OptionsFind.AllowFindPanel = False
            Me.DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged

        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked

    End Sub

    ''' <summary>
    ''' CloseEditor pushes the cell being edited into the row, and UpdateCurrentRow then runs row
    ''' validation. Saving happens only if the row is accepted.
    ''' </summary>
    Private Sub XtraBars_BarButtonSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        '
        DataGridView.CloseEditor()

        If DataGridView.UpdateCurrentRow Then
            Save_Dati(True)
        End If

    End Sub

    ''' <summary>
    ''' The Save button is disabled during the save so that a second click cannot start another.
    ''' Finally re-enables it on every path. lRefresh is False from FormClosing, since the form is
    ''' about to close.
    ''' </summary>
    Private Sub Save_Dati(ByVal lRefresh As Boolean)

        Try
            SaveButton.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, DataGridView, sqlTabella, _Comandon, _CampoChiave, _DataSourceLocalize, _CustomProperty,
                                               _FilterColumns, _DeletedKeys, Nothing, Nothing, False) Then

                ' Enables the caller refresh in FormClosed.
                caricamentoFatto = True
                If lRefresh Then
                    GridLoadGroupBy()
                End If

            End If

        Catch exc As Exception
            GridHelper.ShowTimedAlert(exc.Message.ToString, 10000)
        Finally
            SaveButton.Enabled = True

        End Try

    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataGridView.CellValueChanged


    End Sub

    Private Sub GridView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        ' Suppresses the grid's own error message when ValidateRow rejects a row.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(ByVal sender As Object,
                                      ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataGridView.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)
            ' IdBidone must not be blank for a row to be accepted.
            GridHelper.ValidateColumnNotEmpty(View, "IdBidone", e, True)
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key on the grid goes through the same confirmation and key collection as the
    ''' Delete button.
    ''' </summary>
    Private Sub KGridNew_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataGridView, _DeletedKeys, _CampoChiave)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Context menu items reuse the toolbar handlers, so menu and toolbar behave the same.
    ''' </summary>
    Private Sub Menu3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        XtraBars_BarButtonSave_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub Menu2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click

        XtraBars_BarButtonDelete_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub Menu4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click

        DataGridView.AddNewRow()

    End Sub

    Private Sub Menu6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataGridView.SelectAll()
    End Sub

    Private Sub Menu7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        DataGridView.ClearSelection()
    End Sub

    Private Sub BarButtonNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowButton.ItemClick
        DataGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the same path as its button.
    ''' </summary>
    Private Sub KGridNew_KeyDown_1(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            BarButtonNew_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            XtraBars_BarButtonSave_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            XtraBars_BarButtonDelete_ItemClick(Nothing, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' For the three lookup columns, the popup's columns are built when the editor opens. The first
    ''' popup column is hidden, and the columns and popup are best-fitted to their content.
    ''' </summary>
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles DataGridView.ShownEditor
        Try
            Dim View As GridView = CType(sender, GridView)

            If View.FocusedColumn.FieldName = "RilevatoRo" Or View.FocusedColumn.FieldName = "Longitudine" Or View.FocusedColumn.FieldName = "Latitudine" Then

                ' The type check skips columns whose active editor is not a search lookup.
                If TypeOf View.ActiveEditor Is SearchLookUpEdit Then
                    Dim searchlook As SearchLookUpEdit = DirectCast(View.ActiveEditor, SearchLookUpEdit)
                    searchlook.Properties.PopulateViewColumns()
                    searchlook.Properties.View.Columns(0).Visible = False
                    searchlook.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                    searchlook.Properties.View.BestFitColumns()
                End If
            End If

            '
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupPanelCheckItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelCheckItem.CheckedChanged
        '
        DataGridView.OptionsView.ShowGroupPanel = GroupPanelCheckItem.Checked
        '
    End Sub

    ''' <summary>
    ''' Needs an IdBidone in the focused row. Its text is passed to a DialerForm that is owned by
    ''' this form and shown modally.
    ''' </summary>
    Private Sub RiquadrodiStatoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditMenuItem.Click
        Try


            If AppHelper.IsNullOrEmptyValue(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("IdBidone"))) Then
                XtraMessageBox.Show(TranslationModule.Translate("Prima di creare un allegato devi salvare il documento nella sua terza versione o succ."), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Try
            End If

            Dim FormDialer As New DialerForm(CStr(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("IdBidone"))))

            Me.AddOwnedForm(FormDialer)
            FormDialer.ShowDialog()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Edit menu, using rilvRfid_tag from the focused row.
    ''' </summary>
    Private Sub RiquadrodiStatoToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailMenuItem.Click
        Try


            If AppHelper.IsNullOrEmptyValue(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("rilvRfid_tag"))) Then
                XtraMessageBox.Show(TranslationModule.Translate("Prima di creare un allegato devi salvare il documento nella sua terza versione o succ."), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Try
            End If

            Dim FormDialer As New DialerForm(CStr(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("rilvRfid_tag"))))

            Me.AddOwnedForm(FormDialer)
            FormDialer.ShowDialog()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
