' Shows every row of the "Cadastro" table in a DevExpress grid where the user can add, edit,
' delete and save rows. On load it checks permission, reads the table schema into objAcesso, sets
' column captions and loads the data. It then applies the column layout and display options.
' Saving runs through SaveButton_ItemClick, then SaveChanges, then
' GridHelper.SaveModifiedGridRows. list_cpo_order is shared by the save, delete and pending-change
' helpers and is cleared on each reload. FormClosing asks what to do with pending changes, and
' FormClosed refreshes the caller's lookup editor or repository only if a save succeeded.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class DataGridForm33
    ''' <summary>
    ''' Lookup editor passed in by the caller. It may be Nothing; if not, FormClosed refreshes it
    ''' after a successful save.
    ''' </summary>
    Dim lookupEDT As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used in every SELECT and in the MAX query run on close.
    ''' </summary>
    Private str_tabela As String = "Cadastro"
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema, read in Load. If its Fields is Nothing the form
    ''' closes before any data is loaded.
    ''' </summary>
    Dim objAcesso As ProcessingState.ColumnLists = Nothing
    Dim list_camp As New List(Of String)
    Dim str_banco As String
    Private str_us As String
    Dim str_cod_interno As String
    Dim str_aux As String
    Private str_us_bt As String
    Dim str_new_camp As String
    Dim strsql As String
    Dim str_where As String
    Dim str_order As String
    Dim list_cent_col As New List(Of String)
    Dim list_table_merge As New List(Of String)
    ''' <summary>
    ''' Cleared by LoadData and passed to the pending-change, delete and save helpers, so a reload
    ''' starts with an empty list.
    ''' </summary>
    Private list_cpo_order As New List(Of String)
    Private list_IGNO_CPO As New List(Of String)
    Private list_cpo_hide As New List(Of String)
    Dim repository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load. FormClosed compares it with the current DataRowCount.
    ''' </summary>
    Dim row_focus As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True. FormClosed acts only when this is set.
    ''' </summary>
    Dim seletFoucr As Boolean = False
    ''' <summary>
    ''' Set when the permission check fails, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Dim cancle_form As Boolean = False
    Dim repos As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' str_us is the key column name (default "Id"). str_us_bt is a key value to focus after load,
    ''' where "-1" means none. str_altera_order is kept in str_cod_interno. disabled_new sets the
    ''' find-panel toggle's visibility and disbled_del sets the auto-filter toggle's visibility.
    ''' </summary>
    Public Sub New(Optional ByVal str_us As String = "Id", Optional ByVal str_text As String = "", Optional ByVal str_altera_order As String = "", Optional ByVal str_us_bt As String = "-1", Optional ByVal disabled_new As Boolean = True, Optional ByVal disbled_del As Boolean = True, Optional ByVal disbled_update As Boolean = True, Optional ByVal lookupEDT As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal repository As RepositoryItemLookUpEdit = Nothing)
        MyBase.New()
        InitializeComponent()
        Me.str_us = str_us

        ' An empty str_text keeps the caption set in the designer.
        If str_text.Length > 0 Then
            Me.Text = str_text
        End If
        Me.lookupEDT = lookupEDT
        Me.repository = repository
        Me.str_us_bt = str_us_bt
        Me.str_cod_interno = str_altera_order
        If disabled_new = True Then
            Me.FindPanelCheckItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelCheckItem.Visibility = BarItemVisibility.Never
        End If

        If disbled_del = True Then
            Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub DataGridForm33_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If seletFoucr = True Then
            If Not lookupEDT Is Nothing Then
                GridHelper.RefreshLookUpValue(lookupEDT)
                ' Both conditions must hold. Example: 10 rows at load and 11 now, and the editor's
                ' value fails validation, so the editor is set to the highest key value in the
                ' table.
                If Not GridHelper.ValidateLookUpEdit(lookupEDT, String.Empty, False, False) And GridMainView.DataRowCount > row_focus Then
                    lookupEDT.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" + str_us + ") FROM " + str_tabela)
                End If
            End If
            ' The repository is re-initialized through GridHelper so lookup columns that use it
            ' see the saved rows.
            If Not repository Is Nothing Then
                GridHelper.InitLookUpRepository(repository)
            End If
        End If
    End Sub

    Private Sub DataGridForm33_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If cancle_form = True Then
                Exit Sub
            End If
            ' The prompt appears only when the helper reports pending changes. If it reports none,
            ' the form closes without asking.
            If GridHelper.HasPendingChangesOrDeletions(GridMainView, list_cpo_order) Then
                Dim seleQ As Integer
                seleQ = XtraMessageBox.Show(TranslationModule.Translate("Existe alteração que ainda não foi atualizada, deseja sair?"), TranslationModule.Translate("Informação do sistema"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If seleQ = DialogResult.Yes Then
                    ' CloseEditor commits the value still in the active cell. If UpdateCurrentRow
                    ' then fails validation, nothing is saved and the form stays open.
                    GridMainView.CloseEditor()
                    If GridMainView.UpdateCurrentRow() Then
                        ' False skips the reload because the form is closing. If the save fails,
                        ' the form stays open. No closes without saving, and Cancel keeps the form
                        ' open.
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridMainView, list_cpo_order) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf seleQ = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub PrepareColumns()
        Try

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Works on GridMainView directly, whatever view is passed in. The first missing column name
    ''' throws, and the Catch then skips every later step. For example, without a "Data" column the
    ''' date editor is never attached.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As GridView)
        Try
            GridMainView.Columns("Id").Visible = False
            GridMainView.Columns("Codi").Width = 60
            GridMainView.Columns("Nome Fantasia").Width = 450
            GridMainView.Columns("Data cadastro").Width = 100
            GridMainView.Columns("Data").Width = 100
            ' One RepositoryItemDateEdit is registered with the grid and shared by both date
            ' columns.
            repos = New RepositoryItemDateEdit()
            DataGrid.RepositoryItems.Add(repos)
            GridMainView.Columns("Data cadastro").ColumnEdit = repos
            GridMainView.Columns("Data").ColumnEdit = repos
        Catch

        End Try
    End Sub

    '+-----------CARREGAMENTO DO FORMULÁRIO--------------------+
    Private Sub DataGridForm33_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Try
                ' Close is called here but the sub keeps running. cancle_form is set first so
                ' FormClosing lets the form close without prompting.
                If Not MainMenuHelper.IsFeatureAllowed(237, "Consulta") Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Não será possível carregar o formulário próprio, seu código é: ") + CStr(237) + ". Versão: " + AppHelper.AppInfo, TranslationModule.Translate("Informação do sistema"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    cancle_form = True
                    Me.Close()
                End If
                ' Restores the bounds that FormClosed saved with SaveFormBounds.
                Call FormLauncher.RestoreFormBounds(Me, 800, 620)
                objAcesso = DataAccess2.GetTableSchema(str_tabela) 'Carrega as informações do banco de dados
                If objAcesso.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate("Erro, não foi possível carregar as configurações para este formulário."), TranslationModule.Translate("Informação do sistema"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Me.Close()
                    Exit Sub
                End If

                ' Captions are written into objAcesso here, before ApplyColumnLayout reads it.
                GridHelper.SetColumnLayoutValue("Codi", "Código", objAcesso)
                GridHelper.SetColumnLayoutValue("Nome Fantasia", "Nome Fantasia", objAcesso)
                GridHelper.SetColumnLayoutValue("Data cadastro", "Data de cadastro", objAcesso)
                GridHelper.SetColumnLayoutValue("Data", "Data", objAcesso)
                str_new_camp = "SELECT * FROM " + str_tabela
                str_where = String.Empty
                str_order = "Id"
                ' The built strsql is stored and reused by every later LoadData, including
                ' Refresh.
                strsql = DataAccess.JoinNonEmpty(str_new_camp, str_where, str_order)
                LoadData()
                ' Baseline count for the new-row check in FormClosed.
                row_focus = GridMainView.DataRowCount
                GridHelper.ApplyColumnLayout(GridMainView, objAcesso, list_camp)
                ' Must follow ApplyColumnLayout, which uses list_camp. Both lists get one entry
                ' per field in list_camp.
                list_cent_col = DataAccess.CreateBlankStrings(list_camp.Count)
                list_table_merge = DataAccess.CreateBlankStrings(list_camp.Count)

                GridMainView.OptionsView.ColumnAutoWidth = True

                ' The handlers are called with Nothing arguments so the grid matches the starting
                ' checked state of the bar items. The handlers read only Checked.
                Call FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
                Call AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)
                Call PrepareColumns()
                Call ConfigureColumns(GridMainView)

                ' Forces grid initialization before FocusRowByValue searches the rows.
                DataGrid.ForceInitialize()

                ' "-1" is the constructor default and means no row is focused.
                If Not str_us_bt = "-1" Then
                    GridHelper.FocusRowByValue(GridMainView, str_us_bt, str_us)
                End If

            Catch ex As Exception
                ' Any load error is shown as an alert for 10000 ms, which is 10 seconds.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try

        Finally
            ' Runs on every path, including the permission-denied and missing-schema exits.
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Rebinds the grid to a new DataTable built from strsql. Exceptions are swallowed, so a failed
    ''' query leaves the previous DataSource in place. The Finally always closes the splash screen.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before rebinding so entries from the old table are not applied to the new
            ' one.
            list_cpo_order.Clear()


            DataGrid.DataSource = DataAccess2.FillDataTable(strsql, "Tabela")


        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads from the database with no prompt. Edits not yet saved are replaced by the fresh
    ''' table.
    ''' </summary>
    Private Sub RefreshButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshButton.ItemClick
        Call LoadData()
    End Sub

    Private Sub DeleteRowsButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteRowsButton.ItemClick
        Try
            ' Only Yes runs the deletion. No, Cancel and closing the dialog do nothing.
            If XtraMessageBox.Show(TranslationModule.Translate("Por se tratar de uma limpeza da sua seleção, você precisará informar novamente os critérios de tabelas a serem mostradas, contuinuar?"), TranslationModule.Translate("Excluir Registro"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Call GridHelper.CollectAndDeleteSelectedRows(GridMainView, list_cpo_order, str_us)
                Return
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Both the Print and the Print Preview buttons open the preview.
    ''' </summary>
    Private Sub PrintButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintButton.ItemClick, PrintPreviewButton.ItemClick

        Call GridMainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' A checked item enables and shows the find panel; an unchecked item disables and hides it.
    ''' </summary>
    Private Sub FindPanelCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked = True Then
            GridMainView.OptionsFind.AllowFindPanel = True
            GridMainView.OptionsFind.AlwaysVisible = True
            GridMainView.ShowFindPanel()
        Else
            GridMainView.OptionsFind.AllowFindPanel = False
            GridMainView.OptionsFind.AlwaysVisible = False
            GridMainView.HideFindPanel()

        End If


    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        GridMainView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub

    Private Sub SaveButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveButton.ItemClick
        ' CloseEditor commits the active cell's value. UpdateCurrentRow returns False when
        ' ValidateRow rejects the row, and then nothing is saved.
        GridMainView.CloseEditor()
        If GridMainView.UpdateCurrentRow() Then
            SaveChanges(True)

        End If
    End Sub

    ''' <summary>
    ''' When bo is True the grid reloads after a successful save. The closing handler passes False.
    ''' The Save button is disabled while saving, and the Finally re-enables it even after an
    ''' exception.
    ''' </summary>
    Private Sub SaveChanges(ByVal bo As Boolean)
        Try
            SaveButton.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridMainView, str_tabela, str_new_camp, str_us, objAcesso, list_camp, list_cent_col, list_cpo_order, Nothing, Nothing, False) Then
                seletFoucr = True
                If bo Then
                    LoadData()
                End If
            End If
        Catch
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub


    Private Sub GridMainView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridMainView.CellValueChanged

    End Sub

    Private Sub GridMainView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridMainView.InvalidRowException
        ' Works with ValidateRow: the grid's own error dialog is suppressed for rows that fail
        ' validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction ' Faz com que não apareça a mensagem.
    End Sub

    Private Sub GridMainView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridMainView.ValidateRow
        Try
            Dim qrv As GridView = sender 'criação da variável para ser usada como View
            ' All four columns are checked on every row commit. A row that fails makes
            ' UpdateCurrentRow return False in both save paths.
            Call GridHelper.ValidateColumnNotEmpty(qrv, "Codi", e, True)
            Call GridHelper.ValidateColumnNotEmpty(qrv, "Nome Fantasia", e, True)
            Call GridHelper.ValidateColumnNotEmpty(qrv, "Data cadastro", e, True)
            Call GridHelper.ValidateColumnNotEmpty(qrv, "Data", e, True)
        Catch

        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Same confirmation and delete path as DeleteRowsButton.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Por se tratar de uma limpeza da sua seleção, você precisará informar novamente os critérios de tabelas a serem mostradas, contuinuar?"), TranslationModule.Translate("Excluir Registro"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Call GridHelper.CollectAndDeleteSelectedRows(GridMainView, list_cpo_order, str_us)
                Return
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs the delete-selection flow, not LoadData.
    ''' </summary>
    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        DeleteRowsButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        GridMainView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridMainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridMainView.ClearSelection()
    End Sub

    Private Sub AddRowButton_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowButton.ItemClick
        GridMainView.AddNewRow()
    End Sub

    Private Sub GridMainView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridMainView.ShownEditor
        Try
            ' An Integer column Tag is used as the maximum text length. Math.Abs turns a negative
            ' Tag such as -40 into MaxLength 40.
            If TypeOf GridMainView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridMainView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim txtitemedit As RepositoryItemTextEdit = DirectCast(GridMainView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                txtitemedit.MaxLength = Math.Abs(GridMainView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Erro ao definir o tamanho máximo do campo: " + ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub GridMainView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridMainView.InitNewRow
    End Sub

    Private Sub DataGridForm33_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

        ' F5 adds a row, F6 saves and F7 deletes the selection, each through its button handler.
        If e.KeyCode = Keys.F5 Then
            AddRowButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteRowsButton_ItemClick(Nothing, Nothing)
        End If
    End Sub


End Class
