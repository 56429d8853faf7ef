' Shows rows from a database view in a DevExpress grid and lets the user add, edit and delete
' them, writing changes back through GridHelper.SaveModifiedGridRows. Load first reads the table
' schema into sq_map and builds the query text in sqc_cd_descr_field. It then fills the grid, and
' GridHelper fills fns_upd with the updatable columns, which sizes the blank lists sq_cmp_nn and
' sq_cmp_vl_alw_nnz. Rows marked for deletion go into sq_cmp_to_upd, which the save, the close
' check and each reload all share. Saving commits the open editor and validates the row before
' bar_upd runs, and closing with pending changes asks whether to save first.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class DataGridForm43

  ''' <summary>
  ''' Stores the arguments for Load and FormClosed. wintype (default "Id") is handed to the focus,
  ''' save and delete helpers, and defF is a value to focus after loading, where "-1" means none. uu
  ''' is a lookup editor refreshed on close, and cii and cis show or hide the find-panel and
  ''' auto-filter bar items.
  ''' </summary>
  Sub New(sq As String, Optional wintype As String = "Id",
          Optional capt As String = "",
         Optional defF As String = "-1", Optional cii As Boolean = True, Optional cis As Boolean = True, Optional cit As Boolean = True, Optional uu As LookUpEdit = Nothing)
    InitializeComponent()

    sqlName = sq
    cl_winType = wintype

    ' An empty caption keeps the text set in the designer.
    If capt.Length > 0 Then Me.Text = capt
    uu_lookkk = uu
    sqc_cd_fil_field = defF
    If cii = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
    If cis = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never


  End Sub



#Region "DICHIARAZIONI"
  Dim uu_lookkk As LookUpEdit
  Dim sqlName As String
  ''' <summary>
  ''' Replaced in Load by GetTableSchema. A Nothing Fields list there means the schema could not be
  ''' read.
  ''' </summary>
  Dim sq_map As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
  ''' <summary>
  ''' Empty until GridHelper.ApplyColumnLayout fills it in Load. Its count then sizes sq_cmp_nn and
  ''' sq_cmp_vl_alw_nnz.
  ''' </summary>
  Dim fns_upd As List(Of String) = New List(Of String)
  Dim sqc_lbl_upd As String
  Dim cl_winType As String
  Dim sqc_cd_upd_field As String
  Dim sqc_cd_fil_field As String
  Dim sqr_sorgente As String
  Dim sqc_cd_descr_field As String
  Dim sqc_py_whe_filter As String
  Dim sqc_cd_filter As String
  Dim sq_cmp_nn As List(Of String) = New List(Of String)
  Dim sq_cmp_vl_alw_nnz As List(Of String) = New List(Of String)
  ''' <summary>
  ''' Shared by the delete handlers, the save, the close check and PopuLateMyGrid, which clears it.
  ''' </summary>
  Dim sq_cmp_to_upd As List(Of String) = New List(Of String)
  Dim sq_cmp_vl_alw_nng As List(Of String) = New List(Of String)
  Dim sq_cmp_vl_alw_lkp As List(Of String) = New List(Of String)
  Dim itemForComboLook As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
  Dim itemForComboLook2 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
  Dim itemForComboLook3 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
  ''' <summary>
  ''' Set only when the feature check in Load fails, so FormClosing skips the unsaved-changes prompt
  ''' for a form that never loaded data.
  ''' </summary>
  Dim lClodForRead As Boolean = False
#End Region

#Region "FORM"
  Private Sub DataGridForm43_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    ' Bounds are saved for RestoreFormBounds on the next open, and the caller's lookup is
    ' refreshed so it sees rows added here.
    FormLauncher.SaveFormBounds(Me) : If uu_lookkk IsNot Nothing Then GridHelper.RefreshLookUpValue(uu_lookkk)
  End Sub
  Private Sub DataGridForm43_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    Try
      If lClodForRead = True Then Exit Sub

      If GridHelper.HasPendingChangesOrDeletions(GridView, sq_cmp_to_upd) = True Then

        Dim risp As Integer
        ' Yes saves before closing, Cancel keeps the form open, and No closes and drops the edits.
        ' No is also the default button (Button2).
        risp = XtraMessageBox.Show(TranslationModule.Translate("0004"), TranslationModule.Translate("0050"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If risp = DialogResult.Yes Then
          GridView.CloseEditor()

          ' CloseEditor first commits the open cell into the row. UpdateCurrentRow returns False
          ' when ValidateRow rejects the row, and then nothing is saved and the form stays open.
          ' False means no reload, because the form is closing anyway.
          If GridView.UpdateCurrentRow = True Then bar_upd(False) Else e.Cancel = True
          ' A failed save keeps the form open so the edits are not lost.
          If GridHelper.HasPendingChangesOrDeletions(GridView, sq_cmp_to_upd) = True Then e.Cancel = True
        ElseIf risp = DialogResult.Cancel Then
          e.Cancel = True
        End If

      End If

    Catch

    End Try
  End Sub
  ''' <summary>
  ''' Each setting is in one Try, so if a column is missing the exception skips every setting after
  ''' it. For example, without "Card" the Not_abl column stays visible.
  ''' </summary>
  Private Sub ApplyGridFieldProperties(gr As GridView)

    Try
      GridView.Columns("Id").Visible = False
      GridView.Columns("Codice_aziendale").Width = 100
      GridView.Columns("Nik_t").Width = 100
      GridView.Columns("Nik_t_ex").Width = 100
      GridView.Columns("Nome_cognome").Width = 150

      GridView.Columns("Nome_cognome").ToolTip = "0068"

      GridView.Columns("Card").Width = 150

      GridView.Columns("Card").ToolTip = "0014"

      GridView.Columns("Not_abl").Visible = False
      GridView.Columns("Not_abl").Width = 90

      GridView.Columns("Not_abl").ToolTip = "0007"


    Catch

    End Try
  End Sub
  Private Sub DataGridForm43_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try

      ' On denial the splash is closed, an error naming feature 50 is shown, and lClodForRead is
      ' set before Close so FormClosing returns at once.
      If MainMenuHelper.IsFeatureAllowed(50, CallerVerifier.GetString2(-1144247508)) = False Then

        SplashScreenManager.CloseForm(False)
        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("E0038") & 50 & "\r\ncontattare SOLBETOR - ID-" & AppHelper.AppInfo, TranslationModule.Translate("W0005"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        lClodForRead = True : Me.Close()
      End If

      ' Restores the saved bounds, with 620 and 600 passed to the helper as the fallback values.
      FormLauncher.RestoreFormBounds(Me, 620, 600)
      sq_map = DataAccess2.GetTableSchema(sqlName)
      ' Closes before anything else reads sq_map, because the column layout calls below need its
      ' Fields.
      If sq_map.Fields Is Nothing Then
        XtraMessageBox.Show(TranslationModule.Translate("E0022"), TranslationModule.Translate("W0005"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
        Exit Sub
      End If
      ' Registers layout values for the six columns in sq_map. ApplyColumnLayout reads them after
      ' the grid is filled.
      GridHelper.SetColumnLayoutValue("Codice_aziendale", CallerVerifier.GetString2(-1144099950), sq_map)
      GridHelper.SetColumnLayoutValue("Nik_t", CallerVerifier.GetString2(-1144895864), sq_map)
      GridHelper.SetColumnLayoutValue("Nik_t_ex", CallerVerifier.GetString2(-1144895895), sq_map)
      GridHelper.SetColumnLayoutValue("Nome_cognome", CallerVerifier.GetString2(-1144895936), sq_map)
      GridHelper.SetColumnLayoutValue("Card", CallerVerifier.GetString2(-1144895987), sq_map)
      GridHelper.SetColumnLayoutValue("Not_abl", CallerVerifier.GetString2(-1144895552), sq_map)
      sqr_sorgente = "vi_view_accounts"
      sqc_py_whe_filter = String.Empty
      sqc_cd_filter = "Id"
      ' Joins only the non-empty parts. With source "vi_view_accounts", an empty filter and "Id",
      ' the filter is left out and only the view and "Id" are combined.
      sqc_cd_descr_field = DataAccess.JoinNonEmpty(sqr_sorgente, sqc_py_whe_filter, sqc_cd_filter)

      PopuLateMyGrid()

      'populate fns_upd
      GridHelper.ApplyColumnLayout(GridView, sq_map, fns_upd)
      ' Both lists are sized to fns_upd.Count, so this must run after ApplyColumnLayout has filled
      ' fns_upd.
      sq_cmp_nn = DataAccess.CreateBlankStrings(fns_upd.Count)
      sq_cmp_vl_alw_nnz = DataAccess.CreateBlankStrings(fns_upd.Count)
      GridView.OptionsView.ColumnAutoWidth = True
      ' Calling the handlers with Nothing applies the bar items' current checked state to the grid
      ' at startup.
      FindPanelItem_CheckedChanged(Nothing, Nothing) : AutoFilterItem_CheckedChanged(Nothing, Nothing)
      ApplyGridFieldProperties(GridView)

      ' Forces the grid to build its rows, so FocusRowByValue below has data to search.
      GridControl.ForceInitialize()

      If sqc_cd_fil_field <> "-1" Then
        GridHelper.FocusRowByValue(GridView, sqc_cd_fil_field, cl_winType)
      End If

    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      ' Runs in Finally so the form is translated even when loading throws.
      TranslationModule.TranslateForm(Me, BarManager, Nothing)
    End Try
  End Sub
  Private Sub PopuLateMyGrid()
    Try
      ' The splash shown here is always closed by the Finally below, even if the fill throws.
      SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
      ' Cleared before each load. If the fill fails, FillDataTable shows its own alert and the
      ' grid gets Nothing, so the old rows are gone too.
      sq_cmp_to_upd.Clear()

      ' Replacing the whole DataSource also throws away any unsaved cell edits still in the grid.
      GridControl.DataSource = DataAccess2.FillDataTable(sqc_cd_descr_field, CallerVerifier.GetString2(-1144099859))

    Catch

    Finally
      SplashScreenManager.CloseForm(False)
    End Try
  End Sub
#End Region

#Region "BARRA COMANDI"
  Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
    PopuLateMyGrid()
  End Sub
  ''' <summary>
  ''' Despite the name, this asks for delete confirmation and hands the selected rows to
  ''' CollectAndDeleteSelectedRows. That records them in sq_cmp_to_upd for the save and close
  ''' checks.
  ''' </summary>
  Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
    Try
      Dim risp As Integer
      risp = XtraMessageBox.Show(TranslationModule.Translate("Confermi cancellazione?"), TranslationModule.Translate("Warning"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
      If risp = DialogResult.Yes Then
        GridHelper.CollectAndDeleteSelectedRows(GridView, sq_cmp_to_upd, cl_winType)
      End If
    Catch
    End Try
  End Sub
  ''' <summary>
  ''' Both the Print and Preview items open the print preview.
  ''' </summary>
  Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
    GridView.ShowPrintPreview()
  End Sub
  ''' <summary>
  ''' When unchecked, AllowFindPanel False also stops the user reopening the panel from the
  ''' keyboard. When checked, AlwaysVisible keeps it open.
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

    GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

  End Sub
  ''' <summary>
  ''' After a successful save this path passes True, so the grid reloads from the database, unlike
  ''' the closing path.
  ''' </summary>
  Private Sub SaveRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveRowItem.ItemClick
    GridView.CloseEditor()
    If GridView.UpdateCurrentRow = True Then bar_upd(True)
  End Sub
  ''' <summary>
  ''' SaveRowItem is disabled during the save so it cannot be started twice, and Finally re-enables
  ''' it even after an exception. The grid reloads only when the helper returns True and lowRefresh
  ''' is set.
  ''' </summary>
  Private Sub bar_upd(ByVal lowRefresh As Boolean)
    Try
      SaveRowItem.Enabled = False
      If GridHelper.SaveModifiedGridRows(Me, GridView, sqlName, sqr_sorgente, cl_winType, sq_map, fns_upd, sq_cmp_nn, sq_cmp_to_upd, Nothing, Nothing, False) Then
        If lowRefresh Then PopuLateMyGrid()
      End If

    Catch

    Finally
      SaveRowItem.Enabled = True
    End Try
  End Sub
#End Region

#Region "GridView"
  Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
  End Sub
  Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
    'toglie eccezzone fine riga
    e.ExceptionMode = ExceptionMode.NoAction
  End Sub
  ''' <summary>
  ''' A row with an empty Codice_aziendale fails here, which makes UpdateCurrentRow return False so
  ''' neither the save button nor the close prompt saves it.
  ''' </summary>
  Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
    Try


      Dim view As GridView = CType(sender, GridView)
      GridHelper.ValidateColumnNotEmpty(view, "Codice_aziendale", e, True)
    Catch
    End Try

  End Sub
#End Region

#Region "Key & 2Key"
  ''' <summary>
  ''' The Delete key uses the same confirmation and deletion path as RefreshItem.
  ''' </summary>
  Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
    If e.KeyCode = Keys.Delete Then
      Dim risp As Integer
      risp = XtraMessageBox.Show(TranslationModule.Translate("Confermi cancellazione?"), TranslationModule.Translate("Warning"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
      If risp = DialogResult.Yes Then
        GridHelper.CollectAndDeleteSelectedRows(GridView, sq_cmp_to_upd, cl_winType)
      End If
    End If
  End Sub
#End Region

#Region "context menu strip"
  'Context menu strip
  Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
    ' Reuses the toolbar save path, including its editor commit and row validation.
    SaveRowItem_ItemClick(Nothing, Nothing)
  End Sub
  Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
    ' Runs the delete-confirmation handler, the same as RefreshItem and F7.
    RefreshItem_ItemClick(Nothing, Nothing)
  End Sub
  Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
    GridView.AddNewRow()
  End Sub
  Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
    GridView.SelectAll()
  End Sub
  Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
    GridView.ClearSelection()
  End Sub
  Private Sub AddNewRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddNewRowItem.ItemClick

    GridView.AddNewRow()
  End Sub
  ''' <summary>
  ''' Runs only when the focused column's Tag is an Integer. The active text editor's MaxLength is
  ''' then set from a static Math method, invoked by reflection with that Tag as its only argument.
  ''' </summary>
  Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
    Try
      If TypeOf GridView.FocusedColumn.Tag Is Integer Then


        If (TypeOf GridView.ActiveEditor Is TextEdit) = True Then

          Dim rep As RepositoryItemTextEdit = DirectCast(DirectCast(GridView.ActiveEditor, TextEdit).Properties, RepositoryItemTextEdit)

          Dim maxLength As Object = GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {GridView.FocusedColumn.Tag})
          rep.MaxLength = CInt(maxLength)

        End If
      End If
    Catch ex As Exception
      ' Any failure is shown as a timed alert prefixed with a fixed label, and the editor opens
      ' without the new limit.
      GridHelper.ShowTimedAlert("gottoInsertMode" + ex.Message.ToString, 10000)
    End Try
  End Sub
#End Region

#Region "CONTROLLI CLONA"

#Region "new row"
  ''' <summary>
  ''' New rows start with 0 in Ctrl_But, Nik_t, Nik_t_ex and Card before the user types anything.
  ''' </summary>
  Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
    GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Ctrl_But"), 0)
    GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Nik_t"), 0)
    GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Nik_t_ex"), 0)
    GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Card"), 0)
  End Sub
#End Region

#Region "Key F5"
  ''' <summary>
  ''' F5 adds a row, F6 saves the current row, and F7 opens the delete confirmation.
  ''' </summary>
  Private Sub DataGridForm43_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
    If e.KeyCode = Keys.F5 Then AddNewRowItem_ItemClick(Nothing, Nothing)
    If e.KeyCode = Keys.F6 Then SaveRowItem_ItemClick(Nothing, Nothing)
    If e.KeyCode = Keys.F7 Then RefreshItem_ItemClick(Nothing, Nothing)
  End Sub
#End Region

#End Region

#Region "PRINT"
#Region "Print-report"
  Private Sub HelpItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles HelpItem.ItemClick
    ' Process.Start with a bare file name opens it with the shell's associated program, resolved
    ' against the current working directory.
    Process.Start("V_People.ini")
  End Sub
#End Region


#End Region
End Class
