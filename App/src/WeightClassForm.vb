Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

''' <summary>
''' Formulář pro správu hmotnostních tříd
''' </summary>
Public NotInheritable Class WeightClassForm
    ''' <summary>
    ''' Pomocná proměnná
    ''' </summary>
    Private sourceLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Název dbtabulky pro práci
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144257401)
    ''' <summary>
    ''' Struktura tabulky
    ''' </summary>
    Private columnLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' název sloupců s indexovým polem
    ''' </summary>
    Private columnNames As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Název klíčového sloupce
    ''' </summary>
    Private keyColumn As String
    ''' <summary>
    ''' Hodnota, na kterou se po načtení nastaví fokus
    ''' </summary>
    Private focusValue As String
    ''' <summary>
    ''' SQL příkaz
    ''' </summary>
    Private selectSql As String
    ''' <summary>
    ''' Výsledný SQL dotaz
    ''' </summary>
    Private querySql As String
    ''' <summary>
    ''' Část za klauzulí WHERE
    ''' </summary>
    Private whereClause As String
    ''' <summary>
    ''' Část za klauzulí ORDER BY
    ''' </summary>
    Private orderClause As String
    ''' <summary>
    ''' Titulek, který se zobrazuje v rozevíracím seznamu s data-gridem a to vždy 
    ''' </summary>
    Private columnCaptions As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Formát, který použijeme ve sloupcích jako je datum a časy
    ''' </summary>
    Private columnFormats As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Seznam smazaných záznamů
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Pomocná proměnná
    ''' </summary>
    Private sourceRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Základní procedura pro otevření formu
    ''' </summary>
    Public Sub New(Optional keyColumnName As String = "weight_class_id", Optional title As String = "", Optional rowValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showOptions As Boolean = True, Optional lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional repositoryLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        ' Toto volání je vyžadováno návrháři formulářů.
        InitializeComponent()

        ' Vloží jakýkoliv inicializační kód po volání funkce InitializeComponent().
        keyColumn = keyColumnName

        ' An empty title keeps the designer text.
        If title.Length > 0 Then Me.Text = title
        sourceLookUpEdit = lookUpEdit
        sourceRepositoryLookUp = repositoryLookUpEdit
        focusValue = rowValue
        ' Only visibility is set here. The Checked state that Load applies to the view is left
        ' unchanged.
        If showFindPanel = True Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showAutoFilter = True Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Clears the WeightClassForm slot and stores the window bounds. Then it refreshes whichever lookup editor was
    ''' passed to the constructor, so the caller sees the edited classes.
    ''' </summary>
    Private Sub WeightClassForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' pomocná proměnná
        ServiceRegistry.SetWeightClassForm(Nothing)
        FormLauncher.SaveFormBounds(Me)


        ' pokud existuje
        If Not Me.sourceLookUpEdit Is Nothing Then GridHelper.RefreshLookUpValue(Me.sourceLookUpEdit)
        ' pokud existuje
        If Not Me.sourceRepositoryLookUp Is Nothing Then GridHelper.InitLookUpRepository(Me.sourceRepositoryLookUp)

    End Sub
    ''' <summary>
    ''' Po uzavření Gridu a ptaní se na uložení nového řádku
    ''' </summary>
    Private Sub WeightClassForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            Dim answer As Integer
            ' Rutina pro zjištění změn v řádcích gridu
            If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, Me.deletedKeys) Then
                answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                                              TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                              MessageBoxButtons.YesNoCancel,
                                                              MessageBoxIcon.Question,
                                                              MessageBoxDefaultButton.Button2)
                ' Yes pushes the open editor into the row and posts it. SaveChanges runs only if
                ' posting succeeds. It runs with reload False because the form is closing.
                If answer = DialogResult.Yes Then
                    ' odešlu do gridu
                    Me.MainGridView.CloseEditor()
                    ' Aktualizuja datový řádek v pohledu
                    If Me.MainGridView.UpdateCurrentRow Then

                        ' provedu aktualizaci gridu
                        Me.SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, Me.deletedKeys) Then e.Cancel = True


                    Else
                        e.Cancel = True
                    End If

                ElseIf answer = DialogResult.Cancel Then
                    ' Cancel keeps the form open, as does a failed save after Yes. No closes it without saving.
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub RefreshCaption()
        Try

        Catch
        End Try
    End Sub
    Private Sub SetupColumns(view As GridView)
        Try

            ' Columns are looked up by name. A missing column ends the Try and the remaining
            ' widths are skipped.
            Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144234482)).Visible = False
            Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144249907)).Width = 200
            Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144140276)).Width = 80

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Inicializace dat
    ''' </summary>
    Private Sub WeightClassForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Paired with SetWeightClassForm(Nothing) in FormClosed.
            ServiceRegistry.SetWeightClassForm(Me)
            ' provedu rozložení okna 
            FormLauncher.RestoreFormBounds(Me, 525, 530)

            Me.columnLayout = DataAccess2.GetTableSchema(Me.tableName)
            If Me.columnLayout.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                System.Windows.Forms.MessageBoxButtons.OK,
                                System.Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If


            ' Column layout values go into columnLayout after the schema is read and before
            ' ApplyColumnLayout uses them.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144246835), Me.columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144249907), CallerVerifier.GetString2(-1144246832), Me.columnLayout)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144140276), CallerVerifier.GetString2(-1144256874), Me.columnLayout)


            ' querySql has to be complete before LoadData, which reads it. whereClause is left
            ' empty here.
            Me.selectSql = CallerVerifier.GetString2(-1143322099) & Me.tableName
            Me.whereClause = String.Empty
            Me.orderClause = CallerVerifier.GetString2(-1144234482)
            Me.querySql = DataAccess.JoinNonEmpty(Me.selectSql, Me.whereClause, Me.orderClause)

            Me.LoadData()

            ' ApplyColumnLayout receives columnNames. Captions and formats are sized from
            ' columnNames.Count only after this call, so there is one blank entry per name present
            ' at that point.
            GridHelper.ApplyColumnLayout(Me.MainGridView, Me.columnLayout, Me.columnNames)

            Me.columnCaptions = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.columnFormats = DataAccess.CreateBlankStrings(Me.columnNames.Count)
            Me.MainGridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called with Nothing because they read only the Checked state of
            ' their bar item. The call copies the initial state into the view.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Me.RefreshCaption()
            Me.SetupColumns(Me.MainGridView)
            ' Forces the grid to initialize before FocusRowByValue searches its rows for
            ' focusValue.
            Me.DataGrid.ForceInitialize()

            ' nastavím fokus na zadaný řádek
            If Not Me.focusValue = CallerVerifier.GetString2(-1144004860) Then
                ' Skipped when focusValue equals the same constant that is passed to
                ' RecordGridForm40 as its row value.
                Call GridHelper.FocusRowByValue(Me.MainGridView, Me.focusValue, Me.keyColumn)
            End If

        Catch ex As Exception
            ' The message is shown for 10000 ms.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Runs in Finally, so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Naplnění Gridu daty
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadData()
        Try
            ' Finally closes the splash on every path. A failed query (FillDataTable shows the
            ' error and returns Nothing) keeps the previous DataSource and its pending deletions.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Deleted keys belong to the data being replaced, so they are cleared on every successful load.
            ' Reloading therefore drops deletions that have not been saved.

            Dim table As DataTable = DataAccess2.FillDataTable(Me.querySql, CallerVerifier.GetString2(-1144099859))
            If table Is Nothing Then Exit Sub
            Me.DataGrid.DataSource = table
            Me.deletedKeys.Clear()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Obnovení dat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        ' Reloads without asking. Unsaved edits and deletions are discarded.
        Me.LoadData()
    End Sub

    ''' <summary>
    ''' Smaže označené řádky
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            ' odeslání dotazu
            Dim answer As Integer
            ' The default button is No. Only Yes deletes, and No and Cancel do the same thing.
            ' Keys of deleted rows go into deletedKeys, which SaveChanges receives.
            answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                                             TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                                             System.Windows.Forms.MessageBoxButtons.YesNoCancel,
                                                             System.Windows.Forms.MessageBoxIcon.Question,
                                                             System.Windows.Forms.MessageBoxDefaultButton.Button2)

            If answer = DialogResult.Yes Then
                ' provedu smazání označených řádků
                GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me.deletedKeys, Me.keyColumn)
            End If


        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Náhled na stránku výstupu
    ''' </summary>
    Private Sub ShowPreview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' provedu volání náhledu
        Me.MainGridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Volba vyhledání
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        ' AllowFindPanel and AlwaysVisible are switched together with the panel itself.
        If Me.FindPanelItem.Checked = True Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Zobrazení řádku automatického filtru
    ''' </summary>
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' provedu obrácení zobrazení
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' ukládá aktuální řádky 
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor moves the typed value into the row. UpdateCurrentRow posts it and returns
        ' False when validation rejects the row, and then nothing is saved.
        Me.MainGridView.CloseEditor()
        If Me.MainGridView.UpdateCurrentRow Then
            Me.SaveChanges(True)
        End If

    End Sub
    Private Sub SaveChanges(reload As Boolean)
        ' The button stays disabled while saving so a second click cannot start another save.
        ' Finally enables it again even if saving throws. Reload and the refresh of the RecordGridForm28
        ' view run only when SaveModifiedGridRows returns True and reload is True.
        Me.SaveItem.Enabled = False
        Try


            ' naše aktualizace pokud vrací true (úspěch)
            If GridHelper.SaveModifiedGridRows(Me, Me.MainGridView, Me.tableName, Me.selectSql, Me.keyColumn, Me.columnLayout, Me.columnNames, Me.columnCaptions, Me.deletedKeys, Nothing, Nothing, False) = True Then
                ' provedu refresh podle parametru
                If reload = True Then
                    ' provedu obnovení dat
                    Me.LoadData()
                    ' provedu obnovení pohledu mimo
                    ServiceRegistry.GetRecordGridForm28().RefreshRecordQuery()
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' odemknu tlačítko uložit
            Me.SaveItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own prompt when ValidateRow rejects a row.
    ''' </summary>
    Private Sub MainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Provedeme validaci zadaných dat
    ''' </summary>
    Private Sub MainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            ' Both columns must be filled before a row can be posted.
            GridHelper.ValidateColumnNotEmpty(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView), CallerVerifier.GetString2(-1144249907), e, True)
            GridHelper.ValidateColumnNotEmpty(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView), CallerVerifier.GetString2(-1144140276), e, True)

        Catch
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Uses the same confirmation and deletion as DeleteItem.
        If e.KeyCode = Keys.Delete Then
            ' odeslání dotazu
            Dim answer As Integer
            answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                                             TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                                             System.Windows.Forms.MessageBoxButtons.YesNoCancel,
                                                             System.Windows.Forms.MessageBoxIcon.Question,
                                                             System.Windows.Forms.MessageBoxDefaultButton.Button2)

            If answer = DialogResult.Yes Then
                ' provedu smazání označených řádků
                GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me.deletedKeys, Me.keyColumn)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Volba pro uložit a obnovit 
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' The handler does not use its arguments, so Nothing is passed.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Přídání nového řádku prostřednictvím kontextového menu
    ''' </summary>
    Private Sub FindMenuItem_Click(sender As Object, e As EventArgs) Handles FindMenuItem.Click
        ' This menu item adds a new row, the same as AddItem. Its text is the same string as
        ' AddItem's caption.
        Me.MainGridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' Označení všech řádků v Gridu
    ''' </summary>
    Private Sub AutoFilterMenuItem_Click(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click
        ' This menu item selects all rows.
        Me.MainGridView.SelectAll()

    End Sub
    ''' <summary>
    ''' Odznačení všech řádků
    ''' </summary>
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.MainGridView.ClearSelection()
    End Sub
    ''' <summary>
    ''' Volba pro přidání nového záznamu
    ''' </summary>
    Private Sub AddItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.MainGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Při úpravě nového řádku do tabulky automaticky přídají hodnoty, které chceme 
    ''' </summary>
    Private Sub MainGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        ' Every new row starts with 1 in a column that ValidateRow requires to be non-empty.
        Try
            ' doplněni informaci do noveho vytvoreneho radku
            Me.MainGridView.SetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144140276)), 1)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Kopírování aktuálního pohybu
    ''' </summary>
    Private Sub CopyCurrentRow()

        Try

            ' Copies only when the focused row has a key. Otherwise it shows an alert for 10000
            ' ms, which is 10 seconds. The target view gets one new row for each string from
            ' ReadStringList, so an empty list adds no rows.
            If Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144234482))) IsNot Nothing AndAlso Not Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144234482))) Is System.DBNull.Value Then

                Dim targetView As DevExpress.XtraGrid.Views.Grid.GridView
                targetView = ServiceRegistry.GetRecordGridForm28().RecordGridView
                Dim index As Integer
                ' Any open edit in the target view is closed and posted first, so AddNewRow never
                ' starts while that view still holds an unposted row.
                targetView.CloseEditor()
                targetView.UpdateCurrentRow()

                Dim values As New List(Of String)
                values = DataAccess.ReadStringList(CallerVerifier.GetString2(-1143154064))

                For index = 0 To values.Count - 1

                    targetView.AddNewRow()
                    targetView.SetRowCellValue(targetView.FocusedRowHandle, targetView.Columns.Item(CallerVerifier.GetString2(-1144234482)), Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144234482))))
                    targetView.SetRowCellValue(targetView.FocusedRowHandle, targetView.Columns.Item(CallerVerifier.GetString2(-1144427997)), values(index))
                    targetView.SetRowCellValue(targetView.FocusedRowHandle, targetView.Columns.Item(CallerVerifier.GetString2(-1143163160)), Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item(CallerVerifier.GetString2(-1144249907))))
                    ' Each copied row is posted before the next AddNewRow, so every list item ends
                    ' up as its own row. Example: three strings give three rows, all with the same
                    ' key and the same value from this form.
                    targetView.UpdateCurrentRow()

                Next

            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143145903)), 10000)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub WeightClassForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' provedu přidání nového řádku
        If e.KeyCode = Keys.F5 Then AddItem_ItemClick(Nothing, Nothing)

        ' provedu uložení
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)

        ' provedu smazání označených řádků
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Obnovení navázaného okna
    ''' </summary>
    Private Sub MainGridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles MainGridView.FocusedRowChanged
        ' provedu obnovení dat v navázaném okně
        Try
            ' Errors are ignored, so a change of focus never fails when the linked window cannot
            ' be refreshed.
            ServiceRegistry.GetRecordGridForm40().RunQuery()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Nastavení maximální délky textu v editoru
    ''' </summary>
    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            ' Applies only when the column Tag is an Integer and the editor is a TextEdit. The Tag
            ' goes through a Math method chosen by name, and the result becomes MaxLength.
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer _
                AndAlso TypeOf MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = CInt(Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {MainGridView.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Public Sub ToggleFormVisibility(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenFormItem.CheckedChanged
        ' provedu otevření okna
        Try
            If Me.OpenFormItem.Checked = True Then
                ' A new window is created only when ActivateOwnedForm returns False. Adding it as
                ' an owned form ties it to this window. Unchecking closes the RecordGridForm40 window.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146324)) = False Then
                    ' provedu otevření okna
                    Dim gridForm As RecordGridForm40
                    gridForm = New RecordGridForm40(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    Me.AddOwnedForm(gridForm)
                    gridForm.Show()
                End If
            Else
                ServiceRegistry.GetRecordGridForm40().Close()
            End If
        Catch
        End Try

    End Sub
    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        ' provedu kopírovánní
        Me.CopyCurrentRow()
    End Sub

End Class
