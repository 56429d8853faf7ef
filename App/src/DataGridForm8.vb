''' <summary>
''' Shows the rows of the historico_alteracoes_aer table in an editable grid, keeps track of edits
''' and deletions, and writes them back through GridHelper when the user saves. Load does several
''' things in order: it checks authorization, reads the column schema for the connection, builds the
''' query, fills the grid, and then applies the layout, lookup editors and column formatting. The
''' fields columnLists, fieldNames, newValues and deletedKeys are filled during that sequence and
''' later passed together to the save call. Deletions are only collected in deletedKeys until
''' SaveChanges runs, and LoadData clears that list, so a reload drops deletions that were not yet
''' saved. When the form closes, it asks about unsaved work unless skipClosingCheck is set, stores
''' its bounds, and refreshes the caller's lookup if one was given.
''' </summary>
Public NotInheritable Class DataGridForm8
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Optional lookup editor from the caller; when it is not Nothing it is passed to
    ''' GridHelper.RefreshLookUpValue once this form has closed.
    ''' </summary>
    Private sourceLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The same connection name goes to DataAccess2.GetTableSchema in Load and to
    ''' SaveModifiedGridRows, so the schema and the save use one connection.
    ''' </summary>
    Private connectionName As String = "ConexaoPadrao"
    ''' <summary>
    ''' Key column name used to focus the initial row, to collect the keys of deleted rows, and as
    ''' the key in the save call; it defaults to "Id" through the constructor.
    ''' </summary>
    Private keyColumn As String
    ''' <summary>
    ''' Schema for the connection; it stays Nothing until Load runs, and a result whose Fields is
    ''' Nothing is treated as having no connection registered.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing


    ''' <summary>
    ''' Given to ApplyColumnLayout in Load and read right after it, where its Count sizes newValues
    ''' and oldValues.
    ''' </summary>
    Private fieldNames As New List(Of String)
    Private auxText As String
    Private auxKey As String
    Private initialKeyValue As String
    Private tableName As String
    Private queryText As String
    Private whereClause As String
    Private orderColumn As String


    ''' <summary>
    ''' Replaced in Load by a list of blank strings, one per entry in fieldNames, and then passed to
    ''' SaveModifiedGridRows.
    ''' </summary>
    Private newValues As New List(Of String)
    '-----------------------
    Private oldValues As New List(Of String)
    ''' <summary>
    ''' Key values of rows removed through the Delete button, the Delete key or the context menu;
    ''' they stay here until a save sends them, and FormClosing checks this list for pending work.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private auxList1 As New List(Of String)
    Private auxList2 As New List(Of String)
    '----------- Valores das chaves ou variaveis chaves-----------'
    Private lookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set only when Load closes the form after the authorization check fails, so FormClosing does
    ''' not ask about unsaved changes in that case.
    ''' </summary>
    Private skipClosingCheck As Boolean = False

    ''' <summary>
    ''' A keyValue of "-1" means no row is focused after loading; any other value is searched for in
    ''' keyColumn once the grid is initialized. An empty caption keeps the designer title.
    ''' </summary>
    Public Sub New(
                   Optional keyColumnName As String = "Id",
                   Optional caption As String = "",
                   Optional keyValue As String = "-1",
                   Optional showFindPanel As Boolean = True,
                   Optional showAutoFilter As Boolean = True,
                   Optional allowEdit As Boolean = True,
                   Optional lookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()
        keyColumn = keyColumnName
        If caption.Length > 0 Then Me.Text = caption
        sourceLookUp = lookUp
        initialKeyValue = keyValue
        ' Only the toolbar toggles are shown or hidden here; the grid's own find panel and
        ' auto-filter row are set in Load from the toggles' Checked state.
        If showFindPanel Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
    Private Sub DataGridForm8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the bounds that RestoreFormBounds reads back the next time Load runs.
        FormLauncher.SaveFormBounds(CType(Me, DevExpress.XtraEditors.XtraForm))
        If Not sourceLookUp Is Nothing Then GridHelper.RefreshLookUpValue(sourceLookUp)
    End Sub


    ''Verifica se o usuário editou um registro e não salvou.
    Private Sub DataGridForm8_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            If skipClosingCheck = True Then Exit Sub
            ' The prompt appears only when the helper reports pending grid edits or entries in
            ' deletedKeys. Yes tries to save, No closes without saving, and Cancel keeps the form
            ' open; the default button is No.
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, deletedKeys) = True Then

                Dim result As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Você deseja alterar um registro ?"), TranslationModule.Translate("Registro anterior"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' Closing the in-place editor first moves the typed value into the row, so
                    ' that UpdateCurrentRow validates and saves what the user sees.
                    Me.DataView.CloseEditor()
                    ' SaveChanges runs only when the focused row passes ValidateRow. A failed save
                    ' keeps the form open.
                    If Me.DataView.UpdateCurrentRow Then
                        ' A False argument skips the reload, because the form is about to close
                        ' and the refreshed data would not be shown.
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, deletedKeys) = True Then e.Cancel = True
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

    Private Sub BindLookUpColumns()
        Try
            ' The lookup descriptor is kept in the repository's Tag and then read back from there
            ' as the source for the binding call below.
            lookUpRepository.Tag = "In:\cd\rw22\tp=" & DataAccess.FormatLabelText("IN:\my\tbfl\fz=0\tp=tb\nm=historico_alteracoes_aer", String.Empty, False) & "\cd\rw22\tp=lh=7"
            ' Binds "Id" as the value member and "Nome" as the display member, so the cells keep
            ' the Id while showing the Nome text.
            GridHelper.BindRepositoryLookUpFromFile(lookUpRepository, CStr(lookUpRepository.Tag), "Id", "Nome", String.Empty, False, 14)
            CType(Me.DataGrid, DevExpress.XtraEditors.Container.EditorContainer).RepositoryItems.Add(lookUpRepository)
            ' Usuário and IP share one repository item, so both columns resolve their values
            ' through the same Id/Nome lookup.
            Me.DataView.Columns("Usuário").ColumnEdit = lookUpRepository
            Me.DataView.Columns("IP").ColumnEdit = lookUpRepository
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Columns are looked up by name on DataView; if a name is missing, Columns(...) returns
    ''' Nothing, the next property set throws, and the remaining formatting steps are skipped.
    ''' </summary>
    Private Sub FormatColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.DataView.Columns("Id").Visible = False
            Me.DataView.Columns("Data").Width = 150

            Me.DataView.Columns("Usuário").Width = 150
            Me.DataView.Columns("Usuário").ToolTip = TranslationModule.Translate("Nome do usuário que atualizou o registro:")

            Me.DataView.Columns("IP").Width = 150
            Me.DataView.Columns("IP").ToolTip = TranslationModule.Translate("IP do Computador que atualizou o registro:")
        Catch

        End Try


    End Sub

    Private Sub DataGridForm8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            'Só habilita quando a classe está autorizada no sistema
            If MainMenuHelper.IsFeatureAllowed(62, "MyTbControlPanel_aew") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Classe ") & 62 & "  não está autorizada a executar no sistema - " & AppHelper.AppInfo, TranslationModule.Translate("Acesso Negado"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipClosingCheck = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(CType(Me, DevExpress.XtraEditors.XtraForm), 700, 600)

            columnLists = DataAccess2.GetTableSchema(Me.connectionName)
            ' A schema with no Fields is reported as there being no registered connection.
            If columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Não há Conexão cadastrada..."), TranslationModule.Translate("Acesso Negado"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' These layout values are written into columnLists before ApplyColumnLayout reads them
            ' below.
            GridHelper.SetColumnLayoutValue("Data", "Data", columnLists)
            GridHelper.SetColumnLayoutValue("Usuário", "Usuário", columnLists)
            GridHelper.SetColumnLayoutValue("IP", "IP", columnLists)

            Me.tableName = "historico_alteracoes_aer"
            Me.whereClause = String.Empty
            Me.orderColumn = "Id"
            ' The where part is empty here, so the query is built only from the table name and the
            ' "Id" order column.
            Me.queryText = DataAccess.JoinNonEmpty(Me.tableName, Me.whereClause, Me.orderColumn)

            ' The data must be loaded before ApplyColumnLayout runs, because the columns being
            ' laid out come from this data source.
            LoadData()

            GridHelper.ApplyColumnLayout(Me.DataView, columnLists, fieldNames)

            Me.newValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            Me.oldValues = DataAccess.CreateBlankStrings(fieldNames.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' The CheckedChanged events fire only on later changes, so the handlers are called
            ' once here with Nothing to apply each toggle's current state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            BindLookUpColumns()
            FormatColumns(Me.DataView)
            ' ForceInitialize makes the grid build its rows now, so FocusRowByValue can find
            ' initialKeyValue in keyColumn.
            Me.DataGrid.ForceInitialize()
            If initialKeyValue <> "-1" Then

                GridHelper.FocusRowByValue(Me.DataView, initialKeyValue, keyColumn)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's texts are translated even when loading
            ' throws.
            TranslationModule.TranslateForm(CType(Me, DevExpress.XtraEditors.XtraForm), Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Refills the grid by assigning a new DataTable from queryText. deletedKeys is cleared first
    ''' because the pending keys belonged to the rows being replaced; this means a reload drops
    ''' unsaved deletions.
    ''' </summary>
    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()

            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.queryText, "Permissões Formularios")


        Catch

        Finally
            ' Closing the wait form in Finally makes sure it goes away even when the fill fails.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try


    End Sub
    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Deleting needs an explicit Yes. The selected rows' keys go into deletedKeys, and nothing
    ''' reaches the database until the user saves.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Você confirma que deseja excluir "), TranslationModule.Translate("Excluir Registros"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyColumn)

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The Print and Preview buttons both open the print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' The Checked state drives AllowFindPanel, AlwaysVisible and the panel's visibility together;
    ''' sender and e are not read, so Load can call this with Nothing.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ''janela de filtro
        If FindPanelItem.Checked = True Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Saving runs only when the focused row passes ValidateRow; after a successful save the grid
    ''' is reloaded.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow Then SaveChanges(True)
    End Sub
    ''' <summary>
    ''' Disables the Save button for the duration of the helper call and turns it back on in
    ''' Finally, whether the save succeeds or throws. The form is reloaded only when the helper
    ''' returns True and reload was requested.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(CType(Me, DevExpress.XtraEditors.XtraForm), Me.DataView, Me.connectionName, Me.tableName,
                                                  Me.keyColumn, Me.columnLists,
                             Me.fieldNames, Me.newValues, Me.deletedKeys, Nothing, Nothing, False) = True Then


                If reload Then LoadData()

            End If
        Catch

        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction stops the grid from showing its own error message when a row fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try


            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Data and Usuário must have values. If these checks mark the row invalid,
            ' UpdateCurrentRow returns False, and both the Save button and FormClosing skip
            ' saving.
            GridHelper.ValidateColumnNotEmpty(view, "Data", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Usuário", e, True)
        Catch

        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown


        ' The Delete key goes through the same confirmation and key collection as the Delete
        ' button.
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Você confirma que deseja excluir "), TranslationModule.Translate("Excluir Registros"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyColumn)

        End If

    End Sub
    Private Sub ContextSaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextSaveMenuItem.Click
        ' The context menu entries call the matching toolbar handlers with Nothing, because those
        ' handlers do not read their arguments.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextDeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextDeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ContextAddMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextAddMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub
    Private Sub ContextSelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextSelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub
    Private Sub ContextClearMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextClearMenuItem.Click
        CType(Me.DataView, DevExpress.XtraGrid.Views.Base.ColumnView).ClearSelection()
    End Sub


    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub
    '------------------------------
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
        Try


            ' When the focused column's Tag holds an Integer, its absolute value becomes the text
            ' editor's MaxLength; for example, a Tag of -50 gives a MaxLength of 50.
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer Then
                If TypeOf Me.DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim textProperties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(CType(Me.DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
                    textProperties.MaxLength = Math.Abs(Me.DataView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Erro na seleção de coluna: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataGridForm8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        ' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar
        ' button.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)

        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)

        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)

        End If


    End Sub
    Private Sub OpenDetailItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenDetailItem.ItemClick
        Try
            ' An owned form with this name is activated if one exists; otherwise a new
            ' PageListForm is created with keyColumn and the same lookup repository used for
            ' Usuário and IP, and added as a form owned by this one.
            If FormLauncher.ActivateOwnedForm(CType(Me, System.Windows.Forms.Form), "MyTbControlPanel_NewFormUseThe") = False Then
                Dim frm As New PageListForm("Id", String.Empty, keyColumn, True, True, True, Nothing, lookUpRepository)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If

        Catch

        End Try

    End Sub
End Class
