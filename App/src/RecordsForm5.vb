' A DevExpress grid form that loads the rows of one configuration table, lets the user add, edit,
' delete and save them, and asks before closing with unsaved work. Load checks a feature
' permission, reads the table schema into columnLists, sets layout values on several columns,
' builds selectSql from the schema if it is empty, and fills the grid through LoadData. It then
' applies the column layout, lookup editors, widths and an optional focus row. Edited and deleted
' keys go into changedKeys, which LoadData clears, the delete and save helpers receive, and
' FormClosing checks. isLoading and skipNextCellChange keep CellValueChanged from acting on grid
' refills and on its own writes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordsForm5


#Region "Declarations"

    ''' <summary>
    ''' Passed to ApplyColumnWidths as the key under which column widths are applied.
    ''' </summary>
    Private layoutKey As String = CallerVerifier.GetString2(-1143534986)
    Private configTableName As String = CallerVerifier.GetString2(-1143535001) 'Numele tabelului de configurare
    ''' <summary>
    ''' Stays Nothing until Load fills it from GetTableSchema; if its Fields come back Nothing, Load
    ''' shows an error and closes the form.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count then sets the size of the extraValues lists.
    ''' </summary>
    Private visibleColumns As New List(Of String) 'Lista coloane vizibile+editabile
    Private keyField As String 'Id configurator
    ''' <summary>
    ''' Used as given when not empty; otherwise Load builds it from the schema fields before the
    ''' first LoadData.
    ''' </summary>
    Private selectSql As String = CallerVerifier.GetString2(-1143535061)
    ''' <summary>
    ''' One blank string per visible column, handed to SaveModifiedGridRows on every save.
    ''' </summary>
    Private extraValues As New List(Of String)
    Private extraValues2 As New List(Of String)
    ''' <summary>
    ''' Optional lookup from the opening form; FormClosed refreshes it so it reflects rows changed
    ''' here.
    ''' </summary>
    Private ownerLookUp As DevExpress.XtraEditors.LookUpEdit
    Private lookUpEdit1 As New RepositoryItemLookUpEdit
    Private lookUpEdit2 As New RepositoryItemLookUpEdit
    Private lookUpEdit3 As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set just before this form writes a cell itself, so the CellValueChanged raised by that write
    ''' is consumed once and the flag is reset.
    ''' </summary>
    Private skipNextCellChange As Boolean = False 'Preveneire rulari grafice in ciclu
    Private isLoading As Boolean = False 'Preveneire rulari grafice in timpul refire
    ''' <summary>
    ''' Set on the early-failure paths of Load so FormClosing closes without the unsaved-changes
    ''' prompt.
    ''' </summary>
    Private closeWithoutPrompt As Boolean = False
    ''' <summary>
    ''' Cleared on every LoadData; the delete helpers add to it and FormClosing checks it for
    ''' pending work.
    ''' </summary>
    Private changedKeys As New List(Of String) 'Obiecte care au fost modificate
    ''' <summary>
    ''' Load compares it with a fixed string and only focuses a row by keyField when they differ;
    ''' the default is "-1".
    ''' </summary>
    Private focusValue As String


#End Region
    ''' <summary>
    ''' Stores the key field name, owner lookup and row to focus, and shows or hides the find-panel
    ''' and auto-filter toolbar toggles according to the flags.
    ''' </summary>
    Sub New(Optional keyFieldName As String = "Id", Optional ByVal extraText As String = "", Optional focusRowValue As String = "-1", Optional showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal extraFlag As Boolean = True, Optional ByVal lookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)

        InitializeComponent()
        Me.keyField = keyFieldName
        Me.ownerLookUp = lookUp
        Me.focusValue = focusRowValue

        If showFindPanel Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordsForm5_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            ' When the feature check fails, the splash is closed before the error box so the
            ' message is not hidden behind it, and closeWithoutPrompt lets Close skip the save
            ' prompt.
            If Not MainMenuHelper.IsFeatureAllowed(9, CallerVerifier.GetString2(-1144247508)) Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 9 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                closeWithoutPrompt = True
                Me.Close()

            End If

            ' Restores the saved position and size, with 1020 by 700 as the default size.
            FormLauncher.RestoreFormBounds(Me, 1020, 700)

            Me.columnLists = DataAccess2.GetTableSchema(configTableName)
            If Me.columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                closeWithoutPrompt = True
                Me.Close()
                Exit Sub
            End If

            ' These seven calls adjust columnLists before selectSql is built and before
            ' ApplyColumnLayout reads the same lists.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104745), CallerVerifier.GetString2(-1144099425), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143534643), CallerVerifier.GetString2(-1143382207), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143534490), CallerVerifier.GetString2(-1143397796), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144858188), CallerVerifier.GetString2(-1143397349), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143534479), CallerVerifier.GetString2(-1143534515), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143534500), CallerVerifier.GetString2(-1143534552), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), columnLists)

            If Me.selectSql.Length = 0 Then Me.selectSql = SqlClauseBuilder.BuildArrayValueList(configTableName, columnLists.Fields, True)
            Me.LoadData()

            ' Runs after LoadData because the grid columns exist only once the DataSource is set;
            ' the next line then hides one column by name.
            GridHelper.ApplyColumnLayout(Me.DataView, Me.columnLists, visibleColumns)
            Me.DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' Sized here, after ApplyColumnLayout has filled visibleColumns; sizing them earlier
            ' would give empty lists.
            extraValues = DataAccess.CreateBlankStrings(Me.visibleColumns.Count)
            extraValues2 = DataAccess.CreateBlankStrings(Me.visibleColumns.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly with Nothing so the find panel and auto-filter row
            ' match the toggles' starting states; neither handler reads its arguments.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' Must follow LoadData and the layout, since it looks up grid columns by name to
            ' attach editors.
            Me.SetupLookUpColumns()
            Me.ApplyGridColumnWidths(Me.DataView)

            Me.DataGrid.ForceInitialize()

            If Me.focusValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.DataView, Me.focusValue, Me.keyField)
            End If


        Catch ex As Exception
            ' Any failure in Load is shown as an alert for 10000 ms and the form stays open; the
            ' Finally still translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' For each of three columns: builds a source string into the editor's Tag, binds the lookup
    ''' from that source with its value and display fields, registers the editor with the grid and
    ''' assigns it as the column editor. All three share one Try, so a failure on one silently
    ''' leaves the later columns without editors.
    ''' </summary>
    Private Sub SetupLookUpColumns()
        Try
            Me.lookUpEdit1.Tag = CallerVerifier.GetString2(-1143398099) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143382501), String.Empty, False) & CallerVerifier.GetString2(-1143397666)
            GridHelper.BindRepositoryLookUpFromFile(Me.lookUpEdit1, CStr(Me.lookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143397729), String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(Me.lookUpEdit1)
            Me.DataView.Columns(CallerVerifier.GetString2(-1143534643)).ColumnEdit = Me.lookUpEdit1

            Me.lookUpEdit2.Tag = CallerVerifier.GetString2(-1143534632) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143398277), CallerVerifier.GetString2(-1143534351), False) & CallerVerifier.GetString2(-1143534387)
            GridHelper.BindRepositoryLookUpFromFile(Me.lookUpEdit2, CStr(Me.lookUpEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143397306), CallerVerifier.GetString2(-1143397729), False, 14)
            Me.DataGrid.RepositoryItems.Add(Me.lookUpEdit2)
            Me.DataView.Columns(CallerVerifier.GetString2(-1143534490)).ColumnEdit = Me.lookUpEdit2

            Me.lookUpEdit3.Tag = CallerVerifier.GetString2(-1144858668) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144858434), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144858487)
            GridHelper.BindRepositoryLookUpFromFile(Me.lookUpEdit3, CStr(Me.lookUpEdit3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144858620), CallerVerifier.GetString2(-1144858115), False, 14)
            Me.DataGrid.RepositoryItems.Add(Me.lookUpEdit3)
            Me.DataView.Columns(CallerVerifier.GetString2(-1144858188)).ColumnEdit = Me.lookUpEdit3
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to ApplyColumnWidths with layoutKey; any error is ignored and the grid keeps its
    ''' current widths.
    ''' </summary>
    Private Sub ApplyGridColumnWidths(ByVal view As GridView)
        Try
            GridHelper.ApplyColumnWidths(Me.DataGrid, Me.DataView, Me, Me.layoutKey, False, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refills the grid from selectSql behind a wait form. isLoading is raised for the duration so
    ''' CellValueChanged ignores the refill, and changedKeys is cleared because the new table has no
    ''' pending edits. The Finally resets the flag and closes the wait form even when the query
    ''' fails.
    ''' </summary>
    Private Sub LoadData()

        Try
            Me.isLoading = True

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.selectSql, CallerVerifier.GetString2(-1144099859))

            Me.changedKeys.Clear()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            Me.isLoading = False
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Me.LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Yes/No/Cancel with No as default; only Yes deletes the selected rows, recording
            ' their keys in changedKeys.
            Dim xm As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If xm = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.changedKeys, Me.keyField)

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick, PrintPreviewItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' The find panel is allowed and kept visible only while the toggle is checked; unchecking also
    ''' hides an open panel.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If Me.FindPanelItem.Checked Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell editor and UpdateCurrentRow runs ValidateRow; saving
    ''' happens only when the current row is accepted.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow() Then Me.SaveChanges(True)
    End Sub

    ''' <summary>
    ''' Writes modified rows of the grid to configTableName using the schema, visible columns and
    ''' changedKeys; the flag is not read. A failure is shown in a message box titled with the form
    ''' caption.
    ''' </summary>
    Private Sub SaveChanges(ByVal flag As Boolean)
        Try
            GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.configTableName, Me.selectSql, Me.keyField, Me.columnLists, Me.visibleColumns, Me.extraValues, Me.changedKeys, Nothing, Nothing, False)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog when a row fails validation.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Two columns must be non-empty and two decimal columns non-zero; each helper receives e to
    ''' report the row as invalid. Exceptions are swallowed, leaving e as the checks left it.
    ''' </summary>
    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144104745), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1143534643), e, True)
            GridHelper.ValidateNonZeroDecimal(view, CallerVerifier.GetString2(-1143534479), e)
            GridHelper.ValidateNonZeroDecimal(view, CallerVerifier.GetString2(-1143534500), e)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Delete key asks the same confirmation as the toolbar delete and deletes only on Yes.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim xm As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If xm = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.changedKeys, Me.keyField)
            End If
        End If
    End Sub

    ''' <summary>
    ''' New rows get today's date in the column ValidateRow requires and zero in the two columns
    ''' ValidateRow rejects at zero, so a new row cannot be saved until the user enters non-zero
    ''' amounts.
    ''' </summary>
    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            Me.DataView.SetRowCellValue(e.RowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144104745)), AppHelper.GetTodayShortDate())
            Me.DataView.SetRowCellValue(e.RowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1143534479)), 0D)
            Me.DataView.SetRowCellValue(e.RowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1143534500)), 0D)
        Catch ex As Exception

        End Try
    End Sub

#Region "Menu items"

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        ' Menu entries reuse the toolbar handlers, so saving and deleting behave the same from
        ' either place.
        Me.SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        Me.DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, using the same handlers as the toolbar.
    ''' </summary>
    Private Sub RecordsForm5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        'Add
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs only for user edits: refills and this handler's own write are skipped by the two flags.
    ''' For one watched column it fills another column with a value read from the database into
    ''' DataAccess.ControlTypeName.
    ''' </summary>
    Private Sub DataView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles DataView.CellValueChanged

        Try
            If Me.isLoading Then Exit Sub

            If Me.skipNextCellChange Then
                Me.skipNextCellChange = False
                Exit Sub
            End If

            If e.Column.Name = CallerVerifier.GetString2(-1143027718) Then
                If Not Me.DataView.GetRowCellValue(e.RowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144315611))) Is DBNull.Value Then DataAccess.ControlTypeName = CStr(Me.DataView.GetRowCellValue(e.RowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144315611))))
                DataAccess.ControlTypeName = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143534529))
                ' An empty result from the first query falls back to a second query.
                If DataAccess.ControlTypeName.Length = 0 Then DataAccess.ControlTypeName = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143534105))

                ' Set before the write so the CellValueChanged it raises is skipped instead of
                ' running this logic again.
                Me.skipNextCellChange = True
                Me.DataView.SetRowCellValue(e.RowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess.ControlTypeName)
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Form closing"
    ''' <summary>
    ''' Saves the window bounds and refreshes the owner lookup, if any, so the opening form sees
    ''' rows changed here.
    ''' </summary>
    Private Sub RecordsForm5_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If Not Me.ownerLookUp Is Nothing Then GridHelper.RefreshLookUpValue(Me.ownerLookUp)
    End Sub
    ''' <summary>
    ''' With pending changes or deletions the user picks Yes, No or Cancel, No being the default.
    ''' Yes commits the editor and row, saves, and cancels the close if changes are still pending
    ''' afterwards or the row failed validation. No closes without saving; Cancel keeps the form
    ''' open. An exception here is swallowed and the close goes ahead.
    ''' </summary>
    Private Sub RecordsForm5_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Me.closeWithoutPrompt Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.changedKeys) Then
                Dim xm As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If xm = DialogResult.Yes Then
                    Me.DataView.CloseEditor()
                    If Me.DataView.UpdateCurrentRow Then
                        Me.SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.changedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf xm = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
