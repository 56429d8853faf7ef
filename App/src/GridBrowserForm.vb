' Shows every row of the Variabili table in an editable DevExpress grid and keeps edits and
' deletions pending until the user saves them in one batch. Load checks a feature permission,
' reads the table schema into ColumnLayout, builds LoadQuery, fills the grid through RefreshData
' and then applies the column layout and the toolbar settings. Toolbar items, context menu items
' and the F5, F6 and F7 keys all lead into the same add, save and delete handlers. Removed row
' keys collect in DeletedKeys and go with OriginalValues to GridHelper.SaveModifiedGridRows.
' FormClosing offers to save whatever is still pending, and FormClosed stores the window bounds
' and refreshes any linked lookup control.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class GridBrowserForm

    Private LinkedLookUpEdit As LookUpEdit
    ''' <summary>
    ''' The same table name drives the schema lookup, the select query and the save call.
    ''' </summary>
    Private TableName As String = "Variabili"
    ''' <summary>
    ''' Stays Nothing until Load reads the schema; a schema whose Fields is Nothing makes Load close
    ''' the form.
    ''' </summary>
    Private ColumnLayout As ProcessingState.ColumnLists = Nothing
    Private ColumnNames As New List(Of String)
    Private SourceKey As String
    Private KeyField As String
    Private ExtraFilter As String
    ''' <summary>
    ''' The value "-1" means no row is focused after loading; any other value is searched for in the
    ''' KeyField column.
    ''' </summary>
    Private SelectionValue As String
    Private SelectQuery As String
    Private LoadQuery As String
    Private WhereClause As String
    Private OrderClause As String
    ''' <summary>
    ''' Load recreates this list and CurrentValues with one blank entry per name in ColumnNames;
    ''' OriginalValues is passed to every save.
    ''' </summary>
    Private OriginalValues As New List(Of String)
    Private CurrentValues As New List(Of String)
    ''' <summary>
    ''' Holds the KeyField values of rows removed from the grid but not yet saved. RefreshData
    ''' clears it, so a reload drops pending deletions.
    ''' </summary>
    Private DeletedKeys As New List(Of String)
    Private ExtraKeys As New List(Of String)
    Private ExtraValues As New List(Of String)
    Private LinkedRepositoryItem As RepositoryItemLookUpEdit

    ''' <summary>
    ''' nfg_tabella becomes KeyField (default "Id"), and an empty ntx_label keeps the designer
    ''' caption. The lookup editor and repository item are only stored here and refreshed on close.
    ''' </summary>
    Public Sub New(Optional nfg_tabella As String = "Id", Optional ntx_label As String = "",
                   Optional nfg_bloccoseleziona As String = "-1", Optional ne_barstandarddisabilita As Boolean = True,
                   Optional ne_barstandardid As Boolean = True, Optional ne_bartotali As Boolean = True,
                   Optional elu_ajnam As LookUpEdit = Nothing, Optional nRepItem As RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        KeyField = nfg_tabella
        If ntx_label.Length > 0 Then Me.Text = ntx_label
        LinkedLookUpEdit = elu_ajnam
        LinkedRepositoryItem = nRepItem
        SelectionValue = nfg_bloccoseleziona

        ' Only the visibility of the two toggle buttons is set here; Load applies their Checked
        ' state to the grid.
        If ne_barstandarddisabilita Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If ne_barstandardid Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs after the close is final, so the linked lookup controls reload and can list the rows
    ''' saved in this form.
    ''' </summary>
    Private Sub GridBrowserForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try

            FormLauncher.SaveFormBounds(Me)
            If LinkedLookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(LinkedLookUpEdit)
            If LinkedRepositoryItem IsNot Nothing Then GridHelper.InitLookUpRepository(LinkedRepositoryItem)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Set only when the permission check in Load fails, so that close skips the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim SkipCloseCheck As Boolean = False

    Private Sub GridBrowserForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If SkipCloseCheck = True Then Exit Sub
            ' Pending work counts both modified grid rows and the keys in DeletedKeys; the
            ' prompt's default button is No.
            If GridHelper.HasPendingChangesOrDeletions(DataView, DeletedKeys) Then

                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("Vuoi Uscire Salvando le Modifiche?"), TranslationModule.Translate("Conferma Uscita"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Yes saves first, No lets the form close and discards every pending edit and
                ' deletion, Cancel keeps it open.
                If answer = DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' UpdateCurrentRow is false when the focused row fails ValidateRow, e.g. an
                    ' empty "ry", and then nothing is saved. The form stays open then, and also
                    ' when the save fails.
                    If DataView.UpdateCurrentRow() Then
                        SaveChanges(False)
                        ' SaveChanges(False) does not reload, so checking again shows whether the
                        ' save went through; anything left keeps the form open.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, DeletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.No Then

                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub InizializzaGrid()
        Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Si è verificato il seguente Errore: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Runs after ApplyColumnLayout in Load, so these widths and the hidden azv column override the
    ''' layout. A missing column throws, which ends the method and skips the later settings.
    ''' </summary>
    Private Sub ApplyColumnSettings(view As GridView)
        Try

            DataView.Columns("azv").Visible = False
            DataView.Columns("ry").Width = 250
            DataView.Columns("bbs").Width = 140
            DataView.Columns("eyu").Width = 140

            GridHelper.MakeColumnHeaderBold(Me.DataView, "dcn_integrale")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridBrowserForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            ' On failure the splash screen is closed, the message shows 70 and AppHelper.AppInfo,
            ' and the form closes without the unsaved-changes prompt.
            If Not MainMenuHelper.IsFeatureAllowed(70, "E91") Then
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate("Doppione Tabella Standard") & 70 & "-" & AppHelper.AppInfo, TranslationModule.Translate("Errore Form"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                SkipCloseCheck = True
                MyBase.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 540, 600)
            ColumnLayout = DataAccess2.GetTableSchema(TableName)

            If ColumnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Aprire prima le tabelle Correlate"), TranslationModule.Translate("Errore Form"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                MyBase.Close()
                Exit Sub
            End If
            ' Captions go into ColumnLayout before ApplyColumnLayout, so the grid headers show
            ' these texts.
            GridHelper.SetColumnLayoutValue("ry", "Nome Variabile", ColumnLayout)
            GridHelper.SetColumnLayoutValue("bbs", "Variabile di Testo", ColumnLayout)
            GridHelper.SetColumnLayoutValue("eyu", "Variabile di Data", ColumnLayout)

            SelectQuery = "select * from " & TableName
            WhereClause = String.Empty
            OrderClause = String.Empty
            ' LoadQuery is built once here and reused by every later RefreshData.
            LoadQuery = DataAccess.JoinNonEmpty(SelectQuery, WhereClause, OrderClause)

            ' The grid has data before ApplyColumnLayout runs, and ColumnNames is read for its
            ' count only after that call, so these steps must keep this order.
            RefreshData()
            GridHelper.ApplyColumnLayout(DataView, ColumnLayout, ColumnNames)

            OriginalValues = DataAccess.CreateBlankStrings(ColumnNames.Count)
            CurrentValues = DataAccess.CreateBlankStrings(ColumnNames.Count)
            DataView.OptionsView.ColumnAutoWidth = True

            ' Called with Nothing so the grid matches the toggles' current Checked state at
            ' startup; neither handler reads its arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            InizializzaGrid()
            ApplyColumnSettings(DataView)
            DataGrid.ForceInitialize()

            If SelectionValue <> "-1" Then

                GridHelper.FocusRowByValue(DataView, SelectionValue, KeyField)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Si è verificato il seguente Errore: " & ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the whole table from LoadQuery and forgets deletions not yet saved.
    ''' </summary>
    Private Sub RefreshData()

        'Note: Evento scatenato Cliccando il Pulsante Ripristina Visualizzazione

        Try

            ' The wait form is closed in Finally, so a failed query still removes it.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DeletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(LoadQuery, "Id")

        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        RefreshData()

    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            ' Only an explicit Yes goes on; No and Cancel both leave the selection untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Annullare le Modifiche?"), TranslationModule.Translate("Conferma Annulla"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            ' Selected rows leave the grid now and their KeyField values go into DeletedKeys; the
            ' database changes only on save.
            GridHelper.CollectAndDeleteSelectedRows(DataView, DeletedKeys, KeyField)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then

            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()

        Else

            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()

        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        DataView.CloseEditor()
        ' False when ValidateRow rejects the focused row, for example an empty ry, and then
        ' nothing is saved.
        If DataView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If

    End Sub

    ''' <summary>
    ''' With reload True the grid reloads and DeletedKeys is cleared, but only when
    ''' SaveModifiedGridRows returns True. SaveItem is disabled while saving and enabled again in
    ''' Finally, even after an error.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)

        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, TableName, SelectQuery, KeyField, ColumnLayout, ColumnNames, OriginalValues, DeletedKeys, Nothing, Nothing, False) Then
                If reload Then RefreshData()
            End If

        Catch ex As Exception

        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

    Private Sub DataView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged

        'Note evento scatenato alla modifica di qualsiasi cella

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException

        ' NoAction stops the grid from showing its own error dialog; the rejected row stays
        ' focused and unsaved.
        e.ExceptionMode = ExceptionMode.NoAction

    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try

            Dim validatedView As GridView = sender

            ' Each row needs a non-empty ry before the grid accepts it, which also blocks saving
            ' and closing with Yes.
            GridHelper.ValidateColumnNotEmpty(validatedView, "ry", e, True)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown

        ' The Delete key goes through the same confirmation and deletion as DeleteItem.
        If e.KeyCode <> Keys.Delete Then Exit Sub

        If XtraMessageBox.Show(TranslationModule.Translate("Annullare le Modifiche?"), TranslationModule.Translate("Conferma Annulla"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        GridHelper.CollectAndDeleteSelectedRows(DataView, DeletedKeys, KeyField)

    End Sub

    ''' <summary>
    ''' Menu handlers reuse the toolbar handlers with Nothing arguments, which those handlers never
    ''' read.
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click

        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        ' The new row starts with empty fields, since DataView_InitNewRow sets nothing, so ry must
        ' be typed in before the row passes validation.
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()

    End Sub

    Private Sub AddItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow

    End Sub

    Private Sub GridBrowserForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F5 adds a row, F6 saves and F7 runs the same path as DeleteItem, confirmation included.
        If e.KeyCode = Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If

    End Sub

End Class
