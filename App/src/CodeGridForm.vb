' Shows the rows of one table in an editable grid and lets the user add, delete and save them,
' then refreshes any lookup editor passed in once the form closes. Load checks a feature
' permission, reads the table schema into idRecord, maps grid captions to field names, builds the
' query, loads the rows and only then applies the column layout. ListGrid goes through
' ApplyColumnLayout before its Count sizes ListCheckRow and ListTxtRowBack, so that order must be
' kept. ListDaSegnare holds the rows marked for deletion: the delete helpers fill it, FormClosing
' checks it, SaveRows passes it on, and each LoadData clears it. stopFormClose lets Load close the
' form without the unsaved-data prompt.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class CodeGridForm

    ''' <summary>
    ''' Lookup editor supplied by the caller, refreshed in FormClosed so it shows codes edited here;
    ''' Nothing when the form is opened on its own.
    ''' </summary>
    Private LookUp As LookUpEdit
    Private tableName As String = "Kodikos"
    ''' <summary>
    ''' Schema of tableName, filled in Load. Fields being Nothing means the schema was not found. It
    ''' is passed to every layout and save helper.
    ''' </summary>
    Private idRecord As ProcessingState.ColumnLists = Nothing

    ''' <summary>
    ''' Passed to ApplyColumnLayout and SaveModifiedGridRows. Its Count after layout sets the size
    ''' of ListCheckRow and ListTxtRowBack.
    ''' </summary>
    Private ListGrid As New List(Of String)
    Private wTitle As String
    Private nomeScheda As String
    Private nomeConn As String
    Private ordeForm As String
    Private selectSql As String
    Private querySql As String
    Private wFiltro As String
    Private wField As String

    Private ListCheckRow As New List(Of String)
    Private ListTxtRowBack As New List(Of String)
    ''' <summary>
    ''' Rows gathered by CollectAndDeleteSelectedRows. LoadData clears it, so a reload drops
    ''' deletions that were not saved.
    ''' </summary>
    Private ListDaSegnare As New List(Of String)
    Private ListFiltra As New List(Of String)
    Private ListSearch As New List(Of String)

    Private repoLookEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Set only when Load refuses access, so the Close call it makes skips the pending-changes
    ''' check in FormClosing.
    ''' </summary>
    Private stopFormClose As Boolean = False


    ''' <summary>
    ''' orderValue "-1" means no row to focus. Any other value is looked up with schedaName after
    ''' loading. An empty title keeps the designer caption. The two show flags set only whether the
    ''' toolbar items are visible; the grid follows their checked state.
    ''' </summary>
    Public Sub New(
                   Optional schedaName As String = "Kodikos",
                   Optional title As String = "",
                   Optional orderValue As String = "-1",
                   Optional showFindPanel As Boolean = True,
                   Optional showAutoFilter As Boolean = True,
                   Optional otherFlag As Boolean = True,
                   Optional lookUpEdit As LookUpEdit = Nothing,
                   Optional repoLookUp As RepositoryItemLookUpEdit = Nothing)
        Call InitializeComponent()
        nomeScheda = schedaName
        If title.Length > 0 Then Me.Text = title
        LookUp = lookUpEdit

        repoLookEdit = repoLookUp

        ordeForm = orderValue

        If showFindPanel = True Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter = True Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If


    End Sub

    ''' <summary>
    ''' Stores the bounds that RestoreFormBounds reads on the next open, then reloads the caller's
    ''' lookups so they reflect any saved edits.
    ''' </summary>
    Private Sub CodeGridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed


        Call FormLauncher.SaveFormBounds(Me)

        If LookUp IsNot Nothing Then Call GridHelper.RefreshLookUpValue(LookUp)
        If repoLookEdit IsNot Nothing Then Call GridHelper.InitLookUpRepository(repoLookEdit)


    End Sub

    ''' <summary>
    ''' On Yes, the open editor and the current row are committed first. If UpdateCurrentRow fails
    ''' validation, the close is cancelled so the edits are not lost. The save uses reload False
    ''' because the form is going away. No closes without saving. Any exception is swallowed and the
    ''' close goes ahead.
    ''' </summary>
    Private Sub CodeGridForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            If stopFormClose = True Then Return

            If GridHelper.HasPendingChangesOrDeletions(GridView, ListDaSegnare) = True Then

                Dim MsgButton As Integer = XtraMessageBox.Show(TranslationModule.Translate("Sono presenti dati non salvati" & vbCrLf &
                                                                      "vuoi salvarli"), TranslationModule.Translate("Attenzione"),
                                                               MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                               MessageBoxDefaultButton.Button2)

                If MsgButton = vbYes Then
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow() = True Then Call SaveRows(False) Else e.Cancel = True

                ElseIf MsgButton = vbCancel Then
                    e.Cancel = True
                End If

            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Column.Item returns a column by caption. An exception from a missing caption is swallowed,
    ''' which leaves the remaining widths and bold headers unset.
    ''' </summary>
    Private Sub ResizeColumn(aaGrid As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            GridView.Columns.Item("N#").Width = 50
            GridView.Columns.Item("Nome").Width = 190
            GridView.Columns.Item("Prz.Ac.").Width = 100
            GridView.Columns.Item("Prz.Ve.").Width = 90
            GridView.Columns.Item("Giacenza").Width = 80

            Call GridHelper.MakeColumnHeaderBold(GridView, "N#")
            Call GridHelper.MakeColumnHeaderBold(GridView, "Nome")

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The steps run in order: permission check, schema, caption mapping, data, layout, then
    ''' focusing a row. Each later step relies on the ones before it.
    ''' </summary>
    Private Sub CodeGridForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The Return stops the rest of Load from running against a form that is already
            ' closing.
            If MainMenuHelper.IsFeatureAllowed(213, "Kodikos") = False Then
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate("Errore riga n.") & CStr(213) & " - " & AppHelper.AppInfo,
                                    TranslationModule.Translate("Attenzione - Errore"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                stopFormClose = True
                Me.Close()
                Return

            End If

            ' Restores the bounds that SaveFormBounds stored on an earlier close.
            Call FormLauncher.RestoreFormBounds(Me, 690S, 450S)


            idRecord = DataAccess2.GetTableSchema(tableName)
            If idRecord.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("ID scheda non trovato"), TranslationModule.Translate("Attenzione - Errore"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()

            End If

            ' Binds each grid caption to its table field in idRecord. ApplyColumnLayout and
            ' SaveModifiedGridRows work from these captions.
            Call GridHelper.SetColumnLayoutValue("N#", "Codice", idRecord)
            Call GridHelper.SetColumnLayoutValue("Nome", "Nome", idRecord)
            Call GridHelper.SetColumnLayoutValue("Prz.Ac.", "Un_a_make", idRecord)
            Call GridHelper.SetColumnLayoutValue("Prz.Ve.", "Un_a_bulk", idRecord)
            Call GridHelper.SetColumnLayoutValue("Giacenza", "Da_cedere", idRecord)


            ' querySql is built once here and reused on every LoadData. selectSql, which has no
            ' filter, is kept separately for SaveModifiedGridRows.
            selectSql = "SELECT * FROM " + tableName
            wFiltro = String.Empty
            wField = "N#"
            querySql = DataAccess.JoinNonEmpty(selectSql, wFiltro, wField)

            Call LoadData()

            Call GridHelper.ApplyColumnLayout(GridView, idRecord, ListGrid)

            ' Both lists are sized to match the columns that ApplyColumnLayout produced.
            ListCheckRow = DataAccess.CreateBlankStrings(ListGrid.Count)
            ListTxtRowBack = DataAccess.CreateBlankStrings(ListGrid.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly so the grid matches the toolbar check states at
            ' start, since CheckedChanged fires only when a state changes.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)

            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)

            Call ResizeColumn(GridView)

            ' Builds the view's rows now, so FocusRowByValue can find the row to focus.
            Grid.ForceInitialize()

            If ordeForm <> "-1" Then
                Call GridHelper.FocusRowByValue(GridView, ordeForm, nomeScheda)
            End If

        Catch ex As Exception
            ' Load failures appear as an alert for 10000 ms. The Finally block still translates
            ' the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Call TranslationModule.TranslateForm(Me, BarManager, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the grid's DataSource, which discards unsaved edits, and clears the pending
    ''' deletions. The wait form is closed in Finally even when the query fails.
    ''' </summary>
    Private Sub LoadData()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Me.Grid.DataSource =
                DataAccess2.FillDataTable(querySql, "Azienda")
            ListDaSegnare.Clear()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' The default button is No, and only Yes marks the selected rows. Both No and Cancel leave the
    ''' rows untouched.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try

            If XtraMessageBox.Show(TranslationModule.Translate("Sicuro di voler cancellare la selezione?"),
                                   TranslationModule.Translate("Attenzione"),
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(GridView, ListDaSegnare, nomeScheda)

            End If

        Catch
        End Try
    End Sub


    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Both find options are turned off when unchecked, so the panel cannot be reopened from inside
    ''' the grid either.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' SaveItem is disabled to block a second save while this one runs, and it is re-enabled in
    ''' Finally even when an exception is swallowed. The data reloads only when the helper returns
    ''' True and reload was requested.
    ''' </summary>
    Private Sub SaveRows(reload As Boolean)
        Try

            Me.SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, selectSql, nomeScheda, idRecord, ListGrid, ListCheckRow,
                                               ListDaSegnare, Nothing, Nothing, True) = True Then
                If reload = True Then Call LoadData()

            End If

        Catch
        Finally
            Me.SaveItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' CloseEditor pushes the edited cell value into the row. UpdateCurrentRow then runs
    ''' ValidateRow, and if the row is invalid nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()

        If GridView.UpdateCurrentRow() = True Then Call SaveRows(True)
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) _
        Handles GridView.InvalidRowException
        ' Stops the grid from showing its own error dialog, so focus stays on the invalid row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Both the code column and the name column must be filled. Any exception is swallowed, which
    ''' leaves the row's validity unchanged.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) _
        Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateColumnNotEmpty(view, "N#", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Nome", e, True)


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same confirmation and delete helper as DeleteItem.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown

        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Sicuro di voler cancellare la selezione?"),
                                   TranslationModule.Translate("Attenzione"),
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(GridView, ListDaSegnare, nomeScheda)

            End If
        End If

    End Sub

#Region "cntrMenu"

    Private Sub DeleteMenu_Click(sender As Object, e As EventArgs) Handles DeleteMenu.Click
        Me.SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub PrintMenu_Click(sender As Object, e As EventArgs) Handles PrintMenu.Click
        Me.DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub FindMenu_Click(sender As Object, e As EventArgs) Handles FindMenu.Click
        Me.GridView.AddNewRow()
    End Sub

    Private Sub AutoFilterMenu_Click(sender As Object, e As EventArgs) Handles AutoFilterMenu.Click
        Me.GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenu_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenu.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        Me.GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' An Integer in a column's Tag becomes the text editor's maximum length. Math.Abs gives a
    ''' negative Tag the same limit; for example, Tag -30 allows 30 characters.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try

            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then

                CType(GridView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Attenzione riscontrato errore" & vbCrLf & ex.Message.ToString, 10000)

        End Try
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            ' The next code is the column maximum plus one, padded to four digits: 41 becomes
            ' "0042". PadLeft never truncates, so 9999 becomes "10000". If this fails, the code
            ' stays empty, and ValidateRow rejects empty codes.
            GridView.SetRowCellValue(e.RowHandle, "N#", (GridHelper.GetMaxColumnValue(GridView, "N#") + 1).ToString.PadLeft(4, "0"c))

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes the selection, each through the same handler as its
    ''' toolbar item.
    ''' </summary>
    Private Sub CodeGridForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Me.AddItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Me.SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Me.DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

#End Region


End Class
