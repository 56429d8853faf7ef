' Loads one database table into a DevExpress grid and lets the user add, edit, bulk-set,
' recalculate and delete rows, writing changes back through GridHelper.SaveModifiedGridRows. Load
' checks a feature permission, reads the table schema into columnLists, builds fullQuery, calls
' LoadData and then lays out the columns. Deleted keys pile up in deletedKeys until a save, and
' every LoadData call clears that list. previousWeight is set in ValidatingEditor and read in
' CellValueChanged, so an edit recalculates a row only when that column goes from 1 or less to
' above 1. On close, unsaved changes prompt a save, and a successful save refreshes the caller's
' linked editors.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class ItemGridForm2
    ''' <summary>
    ''' Caller's lookup editor; it may be Nothing, and it is refreshed in FormClosed only after a
    ''' successful save.
    ''' </summary>
    Dim linkedLookUp As LookUpEdit

    ''' <summary>
    ''' Table used for the schema read, the load and save queries, and the integer query run on
    ''' close.
    ''' </summary>
    Dim tableName As String = CallerVerifier.GetString2(-1144025244)
    ''' <summary>
    ''' Schema read in Load; if its Fields is Nothing, Load shows an error and closes the form.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sets the size of oldValues.
    ''' </summary>
    Dim headerFields As List(Of String) = New List(Of String)
    Dim reservedText As String
    ''' <summary>
    ''' Key column used to focus a row, to collect deleted keys, to save and to build the query on
    ''' close.
    ''' </summary>
    Dim keyColumn As String
    Dim referenceText As String
    Dim reservedField As String
    ''' <summary>
    ''' Key of the row to focus after the first load; Load skips the focus step when it equals a
    ''' fixed GetString2 value.
    ''' </summary>
    Dim focusedKey As String
    ''' <summary>
    ''' Passed alone to the save, while LoadData runs the combined fullQuery.
    ''' </summary>
    Dim baseQuery As String
    Dim fullQuery As String
    Dim filterClause As String
    Dim orderColumn As String
    ''' <summary>
    ''' One blank string per header field, created in Load and handed to SaveModifiedGridRows.
    ''' </summary>
    Dim oldValues As List(Of String) = New List(Of String)
    Dim newValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid but not yet deleted in the database; they are consumed by
    ''' the save, checked on close and cleared by LoadData.
    ''' </summary>
    Dim deletedKeys As List(Of String) = New List(Of String)
    Dim reservedListOne As List(Of String) = New List(Of String)
    Dim reservedListTwo As List(Of String) = New List(Of String)
    Dim linkedRepository As RepositoryItemLookUpEdit

    ''' <summary>
    ''' DataRowCount right after the first load; FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True; it gates the refresh of linked editors in
    ''' FormClosed.
    ''' </summary>
    Dim dataSaved As Boolean = False
    Dim reservedList As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Set when the permission check fails, so FormClosing lets the form close without the
    ''' unsaved-changes prompt.
    ''' </summary>
    Dim accessDenied As Boolean = False
    ''' <summary>
    ''' One precision editor shared by both numeric columns and registered in the grid's
    ''' RepositoryItems.
    ''' </summary>
    Dim numericEditor As RepositoryItemTextEdit

    ''' <summary>
    ''' Stores the arguments for Load and FormClosed; showFindPanel and showAutoFilter only set the
    ''' visibility of the toggle buttons, and their checked state is applied later in Load.
    ''' </summary>
    Sub New(Optional keyField As String = "Id", Optional title As String = "", Optional reference As String = "", Optional selectedKey As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional optionFlag As Boolean = True, Optional lookUp As LookUpEdit = Nothing, Optional repositoryLookUp As RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()
        keyColumn = keyField
        ' An empty title keeps the designer's caption.
        If title.Length > 0 Then Me.Text = title


        linkedLookUp = lookUp

        linkedRepository = repositoryLookUp

        ' The default "-1" is kept as a string and is only compared in Load.
        focusedKey = selectedKey
        referenceText = reference

        ' A hidden toggle still has a checked state, and Load applies that state to the grid
        ' either way.
        If showFindPanel = True Then FindPanelToggleItem.Visibility = BarItemVisibility.Always Else FindPanelToggleItem.Visibility = BarItemVisibility.Never
        If showAutoFilter = True Then AutoFilterRowToggleItem.Visibility = BarItemVisibility.Always Else AutoFilterRowToggleItem.Visibility = BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Saves the window bounds first so they persist even when nothing was saved.
    ''' </summary>
    Private Sub ItemGridForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)

        If dataSaved = True Then
            If linkedLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(linkedLookUp)
                ' The lookup is refreshed before it is validated, so a value for a row added in
                ' this form can be found.
                Dim isValid As Boolean = GridHelper.ValidateLookUpEdit(linkedLookUp, String.Empty, False, False)
                ' Example: initialRowCount 10 and DataRowCount 11 with an invalid lookup value set
                ' the lookup to the integer read by a query built from keyColumn and tableName;
                ' with 10 rows and no additions the value is left as is.
                If Not isValid And Me.MainGridView.DataRowCount > initialRowCount Then
                    linkedLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyColumn & CallerVerifier.GetString2(-1144201438) & tableName)
                End If
            End If
            If linkedRepository IsNot Nothing Then
                ' Repository lookups in other grids are rebuilt so new or renamed rows appear in
                ' their dropdowns.
                GridHelper.InitLookUpRepository(linkedRepository)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Runs before the form closes. Yes commits the current row and saves without reloading, and
    ''' the close is cancelled if the commit fails or changes are still pending afterward. No closes
    ''' and discards the changes, and Cancel keeps the form open. The default button is No.
    ''' </summary>
    Private Sub ItemGridForm2_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Load calls Close after a failed permission check; this exit skips the prompt for a
            ' form that never loaded data.
            If accessDenied Then Exit Sub
            'check modifs and save the form
            Dim hasChanges As Boolean = GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, deletedKeys)
            If hasChanges Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If answer = DialogResult.Yes Then
                    ' CloseEditor pushes the value being typed into the row, and UpdateCurrentRow
                    ' then runs ValidateRow and commits; a False result means the row failed
                    ' validation.
                    Me.MainGridView.CloseEditor()
                    If (Me.MainGridView.UpdateCurrentRow) Then
                        SaveChanges(False)
                        ' A save that returned False leaves the grid dirty, so this check keeps
                        ' the form open instead of losing the edits.
                        If GridHelper.HasPendingChangesOrDeletions(Me.MainGridView, deletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Hides one column, sets widths, makes two columns read-only, sets tooltips and attaches
    ''' numericEditor to both numeric columns. A missing column throws into the empty Catch, and
    ''' every step after it is skipped.
    ''' </summary>
    Private Sub ConfigureColumns(view As GridView)
        Try

            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 50
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 200
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144123753)).OptionsColumn.AllowEdit = False
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144240867)).Width = 100
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144241402)).Width = 100
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144240867)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144890167))

            ' A setting read with default False; False or 0 selects the first tooltip, and the
            ' same test picks the branch in Load and RecalculateRow.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False) = 0 Then
                Me.MainGridView.Columns(CallerVerifier.GetString2(-1144241402)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144889988))
            Else
                Me.MainGridView.Columns(CallerVerifier.GetString2(-1144241402)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144889645))
            End If

            ' One instance serves both columns, so a change to its properties affects both.
            numericEditor = GridHelper.CreatePrecisionTextEdit(CByte(2), CByte(2))
            Me.DataGrid.RepositoryItems.Add(numericEditor)
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144240867)).ColumnEdit = numericEditor
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144241402)).ColumnEdit = numericEditor


        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Order matters here: the schema must exist before SetColumnLayoutValue and ApplyColumnLayout,
    ''' and the data must be loaded before initialRowCount, the column setup and the row focus.
    ''' </summary>
    Private Sub ItemGridForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try
            ' Asks whether feature 155 is allowed; on refusal the splash is closed, 155 appears in
            ' the error text and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(155, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 155 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.accessDenied = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 580, 700)
            Me.columnLists = DataAccess2.GetTableSchema(tableName)

            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            'MAJ des dropdown colums
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144240867), CallerVerifier.GetString2(-1144681291), columnLists)

            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False) = 0 Then
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144241402), CallerVerifier.GetString2(-1144212010), columnLists)
            Else
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144241402), CallerVerifier.GetString2(-1144889394), columnLists)
            End If

            baseQuery = CallerVerifier.GetString2(-1144889409) & tableName
            filterClause = CallerVerifier.GetString2(-1144672165)
            orderColumn = CallerVerifier.GetString2(-1144101327)

            ' fullQuery is the text LoadData runs each time; it is built once here from the base
            ' select, a fixed filter and the order column.
            fullQuery = DataAccess.JoinNonEmpty(baseQuery, filterClause, orderColumn)


            LoadData()

            ' Taken before any user edit, so FormClosed can detect rows added in this session.
            initialRowCount = Me.MainGridView.DataRowCount

            'tableaux des champs d'entêtes
            GridHelper.ApplyColumnLayout(Me.MainGridView, columnLists, headerFields)

            ' Sized from headerFields, so it must come after ApplyColumnLayout has filled that
            ' list.
            oldValues = DataAccess.CreateBlankStrings(headerFields.Count)
            newValues = DataAccess.CreateBlankStrings(headerFields.Count)

            'ajuste la largeur des colonnes
            Me.MainGridView.OptionsView.ColumnAutoWidth = True


            ' CheckedChanged fires only on a change, so calling both handlers here applies the
            ' toggles' initial checked state to the grid.
            FindPanelToggleItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowToggleItem_CheckedChanged(Nothing, Nothing)
            ' Runs after ApplyColumnLayout and the toggle handlers, so its widths, tooltips and
            ' editors are set last.
            ConfigureColumns(Me.MainGridView)


            'Recharge la grille
            Me.DataGrid.ForceInitialize()


            'selection du row d'entête spécifié
            If focusedKey <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.MainGridView, focusedKey, keyColumn)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' In Finally so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, Me.ItemBarManager, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Shows a wait form, clears deletedKeys and binds the grid to a new DataTable from fullQuery.
    ''' Any pending deletions or unsaved edits are dropped on each call, including the reload after
    ''' a save. Errors are swallowed, and the splash is closed in Finally.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            'Nettoie la liste de MAJ
            deletedKeys.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(fullQuery, CallerVerifier.GetString2(-1144099859))


        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the data and keeps the focused position. The handle is positional, so after a reload
    ''' it can point at another record: handle 5 focuses the sixth row of the new data, whatever its
    ''' key.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        'rafraichit les lignes d'affichage
        Try

            ' Store the focused row before reloading
            Dim focusedRow As Integer = Me.MainGridView.FocusedRowHandle
            LoadData()

            ' Restore the focused row
            Me.MainGridView.FocusedRowHandle = focusedRow
            Me.MainGridView.MakeRowVisible(Me.MainGridView.FocusedRowHandle)

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' After confirmation, selected rows are removed from the grid and their keys go into
    ''' deletedKeys; the database rows are only deleted on the next save. No and Cancel both leave
    ''' the grid unchanged.
    ''' </summary>
    Private Sub DeleteRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteRowItem.ItemClick
        'supprime des lignes d'entêtes
        Try

            Dim answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, deletedKeys, keyColumn)
            Else
                Exit Sub
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Print and Print Preview both open the preview, so printing always goes through that window.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.MainGridView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelToggleItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelToggleItem.CheckedChanged
        'Affiche la fenetre des outils de recherche
        If Me.FindPanelToggleItem.Checked Then
            ' AllowFindPanel and AlwaysVisible are set together with Show or Hide so the panel
            ' state stays consistent.
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()

        End If
    End Sub


    Private Sub AutoFilterRowToggleItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowToggleItem.CheckedChanged
        'affiche le filtre rapide des colonnes
        Me.MainGridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowToggleItem.Checked
    End Sub

    ''' <summary>
    ''' The current row is committed and validated first; the save runs only when UpdateCurrentRow
    ''' returns True.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        'Valide les modifs et enregistre le document
        Me.MainGridView.CloseEditor()
        If (Me.MainGridView.UpdateCurrentRow) Then
            SaveChanges(True)
        End If
    End Sub


    ''' <summary>
    ''' Saves grid edits and pending deletions. refresh=True reloads the data afterward, and
    ''' FormClosing passes False because the form is about to close.
    ''' </summary>
    Private Sub SaveChanges(refresh As Boolean)
        Try
            'sauvegarde les modifications dans la base
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.MainGridView, tableName, baseQuery, keyColumn, columnLists, headerFields, oldValues, deletedKeys, Nothing, Nothing, False) Then
                Me.dataSaved = True
                If refresh = True Then
                    RefreshItem_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try

    End Sub



    'Recalcule la valeur de la ligne
    Private Sub RecalculateRow(ByVal rowHandle As Integer)
        Try
            Dim rowId As Integer = 0
            Dim isEmpty = AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(rowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327))))
            If Not isEmpty Then

                ' CInt fails on a non-numeric key, and the Catch then shows the message.
                rowId = CInt(Me.MainGridView.GetRowCellValue(rowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327))))

                ' faire update
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False) = 0 Then
                    Me.MainGridView.SetRowCellValue(rowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144241402)), DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144889525) & rowId.ToString))
                Else
                    Me.MainGridView.SetRowCellValue(rowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144241402)), DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144232649), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144889525) & rowId.ToString))

                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Only cells of the first numeric column are styled; a value of 1 or less gets a red to
    ''' light-cyan background. An empty cell cannot convert to Decimal, and the empty Catch leaves
    ''' its default look.
    ''' </summary>
    Private Sub MainGridView_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles MainGridView.RowCellStyle
        'colorie
        Try

            If e.Column.FieldName = CallerVerifier.GetString2(-1144240867) Then
                Dim view As GridView = CType(sender, GridView)
                Dim weight As Decimal = view.GetRowCellValue(e.RowHandle, view.Columns(CallerVerifier.GetString2(-1144240867)))

                If weight <= 1 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.BackColor2 = Color.LightCyan
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Written in ValidatingEditor and read in CellValueChanged for the same edit.
    ''' </summary>
    Dim previousWeight As Decimal

    ''' <summary>
    ''' Runs before the edited value is committed, so the row still holds the old value. The large
    ''' reset value makes the check in CellValueChanged fail for edits in any other column.
    ''' </summary>
    Private Sub MainGridView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles MainGridView.ValidatingEditor
        Try
            previousWeight = 100000000

            Dim view As GridView = CType(sender, GridView)
            If view Is Nothing Then Exit Sub
            Dim row As DataRowView = CType(Me.MainGridView.GetFocusedRow, DataRowView)

            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144240867) Then
                ' Example: old value 0.5 with new value 2 gives 2 > 1 and 0.5 <= 1, so the row is
                ' recalculated; old 3 with new 5 is not.
                previousWeight = AppHelper.ParseRoundedDecimal(row(CallerVerifier.GetString2(-1144240867)), CByte(8))
            End If

        Catch
        End Try


    End Sub

    Private Sub MainGridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        Try
            ' Matches on the column's Name, not on its FieldName as the other handlers do.
            If e.Column.Name = CallerVerifier.GetString2(-1144889558) Then
                If (e.Value > 1 And previousWeight <= 1) Then RecalculateRow(e.RowHandle)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub MainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' Stops the grid's own invalid-row message and action; the row stays invalid until the
        ' required cells are filled.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Each check receives e so an empty required column can make the row invalid, which blocks
    ''' UpdateCurrentRow in save and close.
    ''' </summary>
    Private Sub MainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        'verifie les données d'entêtes
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144240867), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144241402), e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Same prompt and deletion as DeleteRowItem_ItemClick; any change here must also be made
        ' there.
        If e.KeyCode = Keys.Delete Then 'suppression
            Dim answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, deletedKeys, keyColumn)
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        'Enregistre
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        'Supprime
        DeleteRowItem_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        'Ajoute une ligne
        Me.MainGridView.AddNewRow()
    End Sub


    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        'select all rows
        Me.MainGridView.SelectAll()
    End Sub


    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        'select none row
        Me.MainGridView.ClearSelection()
    End Sub


    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        'Ajoute une ligne
        Me.MainGridView.AddNewRow()

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the toolbar.
    ''' </summary>
    Private Sub ItemGridForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteRowItem_ItemClick(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Opens the detail grid for the focused row's key; new rows with no key yet (DBNull) are
    ''' skipped.
    ''' </summary>
    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
        'fiche matériel
        If Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327)))), Me.DataGrid, String.Empty, Nothing, False, Nothing, Me.MainGridView, Nothing, Nothing)
    End Sub

    Private Sub ViewDetailsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewDetailsMenuItem.Click
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' For the key column, a SearchLookUpEdit popup gets its columns built, the first one hidden
    ''' and the widths fitted. For columns with an Integer Tag, the text length is then limited.
    ''' </summary>
    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            Dim view = CType(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144101327) Then
                Dim searchEditor = TryCast(view.ActiveEditor, SearchLookUpEdit)
                If searchEditor IsNot Nothing Then
                    CType(searchEditor.Properties, RepositoryItemGridLookUpEditBase).PopulateViewColumns()
                    CType(searchEditor.Properties, RepositoryItemGridLookUpEditBase).View.Columns(0).Visible = False
                    CType(searchEditor.Properties, RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
                    CType(searchEditor.Properties, RepositoryItemGridLookUpEditBase).View.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try

        'gère le nombre de caractères des colonnes susmentionnées
        Try
            ' Return leaves only this second block; the lookup setup above has already run.
            If Not TypeOf MainGridView.FocusedColumn.Tag Is Integer Then Return
            Dim textEditor = TryCast(MainGridView.ActiveEditor, TextEdit)
            If textEditor IsNot Nothing Then
                Dim textProperties As RepositoryItemTextEdit = textEditor.Properties
                ' Abs allows a negative Tag: a Tag of -30 gives a MaxLength of 30.
                textProperties.MaxLength = Math.Abs(MainGridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("pro a110 " & ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the first numeric column on every selected row to one value typed by the user. Cancel
    ''' or non-numeric text makes CDec throw before the wait form is shown, and nothing is changed.
    ''' </summary>
    Private Sub BulkEditMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BulkEditMenuItem.Click
        'renseigne la valeur saisie en selection
        Try
            Dim newValue As Decimal = CDec(InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1144889564)), TranslationModule.Translate(CallerVerifier.GetString2(-1144889571)), CallerVerifier.GetString2(-1144339237), 300, 300))
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' get selected row handles
            Dim selectedRows() As Integer = Me.MainGridView.GetSelectedRows

            ' BeginUpdate and EndUpdate group the per-row changes into a single repaint.
            Me.DataGrid.BeginUpdate()

            Dim rowHandles() As Integer = selectedRows
            Dim index As Integer = 0
            While index < rowHandles.Length
                Dim rowHandle As Integer = rowHandles(index)

                Me.MainGridView.SetRowCellValue(rowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144240867)), newValue)

                index = index + 1
            End While

            Me.DataGrid.EndUpdate()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the second numeric column to 0 on every selected row.
    ''' </summary>
    Private Sub ClearValueMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearValueMenuItem.Click
        'remet la valeur à 0 en selection

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' get selected row handles
            Dim selectedRows() As Integer = Me.MainGridView.GetSelectedRows

            Me.DataGrid.BeginUpdate()

            Dim rowHandles() As Integer = selectedRows
            Dim index As Integer = 0
            While index < rowHandles.Length
                Dim rowHandle As Integer = rowHandles(index)

                Me.MainGridView.SetRowCellValue(rowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144241402)), 0.0)

                index = index + 1
            End While

            Me.DataGrid.EndUpdate()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates only selected rows whose first numeric column is above 1, the same threshold
    ''' CellValueChanged uses, and shows an alert when done.
    ''' </summary>
    Private Sub RecalculateMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RecalculateMenuItem.Click
        'recalcule la valeur en selection
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' get selected row handles
            Dim selectedRows() As Integer = Me.MainGridView.GetSelectedRows

            Me.DataGrid.BeginUpdate()

            Dim rowHandles() As Integer = selectedRows
            Dim index As Integer = 0
            While index < rowHandles.Length
                Dim rowHandle As Integer = rowHandles(index)
                If AppHelper.ParseRoundedDecimal(Me.MainGridView.GetRowCellValue(rowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144240867))), CByte(8)) > 1 Then
                    RecalculateRow(rowHandle)
                End If

                index = index + 1
            End While

            Me.DataGrid.EndUpdate()
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144905482), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
End Class
