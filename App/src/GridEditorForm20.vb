' A DevExpress grid form for one database table, named by
' cst_Forma_Saxeli_Revisebis_Checkis_VetripebTan: users can add, edit, delete and flag rows, and
' the changes are written back through GridHelper.SaveModifiedGridRows. Load first checks
' permission and reads the table schema, then builds the query, fills the grid through
' Selectis_savaldebulo_funqcia and records the starting row count. Deletions from the toolbar, the
' Delete key or the context menu go through GridHelper.CollectAndDeleteSelectedRows into repItSQL.
' The save and the closing check both read repItSQL, and each reload clears it. On close, unsaved
' changes prompt a save, and after any successful save the lookup editor or repository item passed
' to the constructor is refreshed.
Imports DevExpress.XtraEditors

Public Class GridEditorForm20

#Region "a) foRma"

    Dim SearchLookupedi As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used in the schema load, the select query, the save and the newest-key query in
    ''' FormClosed.
    ''' </summary>
    Dim cst_Forma_Saxeli_Revisebis_Checkis_VetripebTan As String = "zz"
    ''' <summary>
    ''' Schema loaded in Load; if its Fields is Nothing the form closes. Later passed to the column
    ''' layout and to every save.
    ''' </summary>
    Dim anqars_Tabis_cvladebi As ProcessingState.ColumnLists = Nothing
    Dim Gancxadebuli_Viewis_infofieldebi As New List(Of String)
    ''' <summary>
    ''' FormisRejimi is the key column name (default "Id"), used for deleting, focusing, saving and
    ''' picking the newest row. A PrmFieldi of "-1" means no row is focused on load.
    ''' </summary>
    Dim MTavari_wyaro_Query, FormisRejimi, Wyaro_MTavari_Bzisa, FormisTabebis_InsertQuery, PrmFieldi As String
    Dim FormisTabebis_selectQuery, BazisTabebis_selectQuery, FormisTabebis_whereQuery, FormisTabebis_orderbyQuery As String
    Dim uniWyebis_Momxmareblis_Sidideebi As New List(Of String)
    Dim id_rows_in_grid As New List(Of String)
    ''' <summary>
    ''' Filled by CollectAndDeleteSelectedRows and read by SaveModifiedGridRows and
    ''' HasPendingChangesOrDeletions. It is cleared before every grid fill, so a reload discards
    ''' whatever it held.
    ''' </summary>
    Dim repItSQL As New List(Of String)
    Dim GridControli_View_info_ReadOnlyfields As New List(Of String)
    Dim Gancxadebuli_Viewis_daxurul_kolonebis_Infofieldefi As New List(Of String)
    Dim _RepositoryItemis_SearchLookupedi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first fill. FormClosed compares it with the count at close to tell
    ''' whether rows were added.
    ''' </summary>
    Dim cst_grid_DtaRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True, and never reset. It gates the lookup
    ''' refresh in FormClosed.
    ''' </summary>
    Dim is_edit_success As Boolean = False
    Dim uniWyebis_Bred_cvladebi As New List(Of String)
    ''' <summary>
    ''' Set True only when the permission check fails, so that the Close call in Load skips the
    ''' unsaved-changes prompt in FormClosing.
    ''' </summary>
    Dim passed_as_dialog As Boolean = False

    ''' <summary>
    ''' Stores the arguments for Load and FormClosed. The caption is replaced only when a non-empty
    ''' one is given, and the two Boolean flags only show or hide the find and auto-filter toggles.
    ''' </summary>
    Sub New(Optional FormisReJims As String = "Id", Optional FormisCaption As String = "", Optional Wyaro_MTav_rescssistvis As String = "", Optional PrmField_giWvda As String = "-1", Optional Checkbox_giWvda As Boolean = True, Optional uniWyebis_BuRis_giWvda As Boolean = True, Optional dailoCi_giWvda As Boolean = True, Optional SearchLookupedi_giWvda As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional SearchLookupis_RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        FormisRejimi = FormisReJims
        If FormisCaption.Length > 0 Then
            Me.Text = FormisCaption
        End If
        SearchLookupedi = SearchLookupedi_giWvda
        _RepositoryItemis_SearchLookupedi = SearchLookupis_RepositoryItem
        PrmFieldi = PrmField_giWvda
        Wyaro_MTavari_Bzisa = Wyaro_MTav_rescssistvis
        If Checkbox_giWvda Then
            FindCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If uniWyebis_BuRis_giWvda Then
            AutoFilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

#End Region

#Region "b) Forma Dasawyebi Movlena"

    ''' <summary>
    ''' Window bounds are saved on every close. The lookup work below runs only if at least one save
    ''' succeeded.
    ''' </summary>
    Private Sub GridEditorForm20_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If is_edit_success Then
            If Not SearchLookupedi Is Nothing Then
                GridHelper.RefreshLookUpValue(SearchLookupedi)
                If GridHelper.ValidateLookUpEdit(SearchLookupedi, String.Empty, False, False) = False And DataView.DataRowCount > cst_grid_DtaRowCount Then
                    ' Runs only after a successful save, when the refreshed lookup no longer holds
                    ' a valid value and the grid has more rows than when the form loaded. The
                    ' lookup then gets the highest value of the FormisRejimi column, taken as the
                    ' newest row.
                    SearchLookupedi.EditValue = DataAccess2.ExecuteScalarInt("Select top 1 " & FormisRejimi & " from " & cst_Forma_Saxeli_Revisebis_Checkis_VetripebTan & " order by " & FormisRejimi & " desc")
                End If
            End If
            ' The repository item is re-initialized after any successful save, whatever the row
            ' count.
            If Not _RepositoryItemis_SearchLookupedi Is Nothing Then
                GridHelper.InitLookUpRepository(_RepositoryItemis_SearchLookupedi)
            End If
        End If
    End Sub

    Private Sub GridEditorForm20_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If passed_as_dialog = True Then
                Exit Sub
            End If
            ' Both grid edits and entries in repItSQL count as pending, so deletions alone also
            ' trigger the prompt.
            If GridHelper.HasPendingChangesOrDeletions(DataView, repItSQL) Then
                Dim dr As Integer = XtraMessageBox.Show(TranslationModule.Translate("There are unsaved changes. Save them?"), TranslationModule.Translate("Warning"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                   MessageBoxDefaultButton.Button2)
                If dr = System.Windows.Forms.DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when the current row fails ValidateRow. In
                    ' that case nothing is saved and e.Cancel keeps the form open. A failed save
                    ' leaves the changes pending, so the form stays open then too.
                    If DataView.UpdateCurrentRow = True Then
                        FormisWinaSaxelmZRvanelidatora(False)
                        ' The save here passes False, so the grid is not reloaded. If anything is
                        ' still pending after the save, the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, repItSQL) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf dr = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the Control column and sets fixed widths. If any of these column calls throws, the
    ''' Catch ends the method and the remaining widths are not set.
    ''' </summary>
    Private Sub _Grid_Columnebis_Ganlagebis_ValidateRowi(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            ' Control stays in the data for ordering and for the double-click lookup, but is not
            ' shown.
            DataView.Columns("Control").Visible = False

            DataView.Columns("unikaluri_kodi").Width = 100
            DataView.Columns("Saxeli").Width = 240
            DataView.Columns("folderi").Width = 70
            DataView.Columns("ossfoldervisit").Width = 70

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing unless MainMenuHelper.IsConfigured. Otherwise it makes the Saxeli column
    ''' editable or not, according to the flag and AllowInlineEdit.
    ''' </summary>
    Private Sub Form_design_assembly(ByVal YesNogawyda As Boolean)
        Try
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ToggleColumnEditable(DataView, "Saxeli", YesNogawyda, MainMenuHelper.AllowInlineEdit)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: permission check, schema, column captions, query, fill, row count,
    ''' layout, then the lists sized from the layout and the toggles.
    ''' </summary>
    Private Sub GridEditorForm20_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(1, "GridEditor") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("You do not have permission to open this window. Required level: ") & 1 & ". " & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Marks the close as non-interactive before Me.Close so FormClosing returns at
                ' once.
                passed_as_dialog = True
                Me.Close()
                Exit Sub
            End If

            FormLauncher.RestoreFormBounds(Me, 560, 700)

            anqars_Tabis_cvladebi = DataAccess2.GetTableSchema(cst_Forma_Saxeli_Revisebis_Checkis_VetripebTan)
            If anqars_Tabis_cvladebi.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Could not load the column settings."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            Call GridHelper.SetColumnLayoutValue("unikaluri_kodi", "Unikaluri ID", anqars_Tabis_cvladebi)
            Call GridHelper.SetColumnLayoutValue("Saxeli", "Saxeli", anqars_Tabis_cvladebi)
            Call GridHelper.SetColumnLayoutValue("folderi", "folderi", anqars_Tabis_cvladebi)
            Call GridHelper.SetColumnLayoutValue("ossfoldervisit", "ossfoldervisit", anqars_Tabis_cvladebi)

            FormisTabebis_selectQuery = "Select * from " & cst_Forma_Saxeli_Revisebis_Checkis_VetripebTan
            FormisTabebis_whereQuery = String.Empty
            FormisTabebis_orderbyQuery = "Control"
            ' Built once here and reused by every reload. The save receives only the plain select,
            ' without the ordering by Control.
            BazisTabebis_selectQuery = DataAccess.JoinNonEmpty(FormisTabebis_selectQuery, FormisTabebis_whereQuery, FormisTabebis_orderbyQuery)
            Selectis_savaldebulo_funqcia()
            ' Taken immediately after the first fill, before any user edit can add rows.
            cst_grid_DtaRowCount = Me.DataView.DataRowCount
            GridHelper.ApplyColumnLayout(DataView, anqars_Tabis_cvladebi, Gancxadebuli_Viewis_infofieldebi)

            uniWyebis_Momxmareblis_Sidideebi = DataAccess.CreateBlankStrings(Gancxadebuli_Viewis_infofieldebi.Count)
            id_rows_in_grid = DataAccess.CreateBlankStrings(Gancxadebuli_Viewis_infofieldebi.Count)

            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly applies the initial Checked state of the find and
            ' auto-filter toggles to the view.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            _Grid_Columnebis_Ganlagebis_ValidateRowi(DataView)
            DataGrid.ForceInitialize()
            ' Focuses the row whose FormisRejimi column equals the value passed in.
            If Not PrmFieldi = "-1" Then
                GridHelper.FocusRowByValue(DataView, PrmFieldi, FormisRejimi)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs even after the permission or schema early exits, so editability and translation
            ' are always applied.
            Form_design_assembly(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears repItSQL, then replaces the DataSource with a fresh table. If the fill throws, the
    ''' old DataSource stays and the wait form is still closed.
    ''' </summary>
    Private Sub Selectis_savaldebulo_funqcia()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            repItSQL.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(BazisTabebis_selectQuery, "Table")
        Catch ex As Exception

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Selectis_savaldebulo_funqcia()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Delete the selected rows?"), TranslationModule.Translate("Confirm delete"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            ' Selected rows are recorded into repItSQL by their FormisRejimi values; nothing
            ' reaches the database until a save.
            GridHelper.CollectAndDeleteSelectedRows(DataView, repItSQL, FormisRejimi)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Turns the find panel on or off and keeps it visible while checked.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindCheckItem.CheckedChanged
        If FindCheckItem.Checked = True Then

            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else

            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell first. A row that fails ValidateRow makes UpdateCurrentRow
    ''' return False, and then nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow = True Then
            FormisWinaSaxelmZRvanelidatora(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem stays disabled during the save so it cannot be re-entered, and the Finally
    ''' re-enables it. The grid reloads only when YesNogawyda is True, which is the toolbar path and
    ''' not the closing path.
    ''' </summary>
    Private Sub FormisWinaSaxelmZRvanelidatora(YesNogawyda As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, cst_Forma_Saxeli_Revisebis_Checkis_VetripebTan, FormisTabebis_selectQuery, FormisRejimi, anqars_Tabis_cvladebi, Gancxadebuli_Viewis_infofieldebi, uniWyebis_Momxmareblis_Sidideebi, repItSQL, Nothing, Nothing, False) Then
                is_edit_success = True
                If YesNogawyda Then Selectis_savaldebulo_funqcia()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

#End Region

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged

    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's own error message for rows that fail validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' All four columns must be non-empty for a row to pass. The save and close paths rely on this
    ''' through UpdateCurrentRow.
    ''' </summary>
    Private Sub gridview_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, "Saxeli", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "unikaluri_kodi", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "folderi", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "ossfoldervisit", e, True)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The Delete key on the grid asks the same confirmation as the toolbar delete, and only Yes
    ''' proceeds.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If (e.KeyCode = Keys.Delete) Then

            If XtraMessageBox.Show(TranslationModule.Translate("Delete the selected rows?"), TranslationModule.Translate("Confirm delete"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(DataView, repItSQL, FormisRejimi)
        End If
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ContextSaveItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ContextDeleteItem.Click
        Call BarButtonItem1_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ContextAddRowItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As EventArgs) Handles ContextSelectAllItem.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As EventArgs) Handles ContextClearSelectionItem.Click
        Me.DataView.ClearSelection()
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick

    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow

    End Sub

    ''' <summary>
    ''' F5, F6 and F7 call the add-row, save and delete toolbar handlers directly.
    ''' </summary>
    Private Sub GridEditorForm20_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F5) Then
            BarButtonItem6_ItemClick(Nothing, Nothing)
        End If
        If (e.KeyCode = Keys.F6) Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If (e.KeyCode = Keys.F7) Then
            BarButtonItem1_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' New rows have a DBNull Control value and are skipped. Otherwise the Control value is
    ''' converted to Integer and opens a search grid tied to this view.
    ''' </summary>
    Private Sub DataView_DoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick
        If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Control")) IsNot DBNull.Value Then
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Control"))), DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, "Control", Nothing)
        End If
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ContextShowRecordItem.Click
        DataView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Sets folderi to the given Boolean on every selected row, inside BeginUpdate/EndUpdate so the
    ''' grid redraws once. The values are saved only by a later save.
    ''' </summary>
    Private Sub rowUpdate(YesNogawyda As Boolean)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim my_id_Column = DataView.Columns.ColumnByFieldName("folderi")

            Me.DataGrid.BeginUpdate()

            For Each row As Integer In DataView.GetSelectedRows()
                DataView.SetRowCellValue(row, my_id_Column, YesNogawyda)
            Next

        Catch
        Finally
            Me.DataGrid.EndUpdate()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Context menu action that sets folderi to True on the selected rows.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ContextCheckItem.Click
        Call rowUpdate(True)
    End Sub

    ''' <summary>
    ''' Context menu action that sets folderi to False on the selected rows.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ContextUncheckItem.Click
        Call rowUpdate(False)
    End Sub
End Class
