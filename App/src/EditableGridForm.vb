' Shows one database table in an editable grid with add, save, delete, print, find-panel and
' auto-filter commands, reached through bar items, context menu items and the F5, F6, F7 and
' Delete keys. Loading checks access, reads the table schema, sets captions, builds the query text
' and binds the data. Saving and deleting go through GridHelper routines that share the column
' lists and the criteria list held in fields. Closing asks to save pending work and, after a
' successful save, refreshes the lookup editors handed to the constructor so the caller sees new
' rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars

Public NotInheritable Class EditableGridForm
    Private In_LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name used for the schema read, the FROM clause, the save call and the MAX query run on
    ''' close.
    ''' </summary>
    Private In_sGridLayout As String = "T_StockWarehouse2Y"
    ''' <summary>
    ''' Filled from the schema in Load; if its Fields member is Nothing, loading stops and the form
    ''' closes.
    ''' </summary>
    Private In_aGridLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout and then to the save call; its Count after layout sizes
    ''' In_aGridEditColSum and In_sSqlColName.
    ''' </summary>
    Private In_aGridEditCol As New List(Of String)
    Private In_Title As String
    ''' <summary>
    ''' Key column name, Id by default; used for the MAX query, for deletions and for focusing a row
    ''' after loading.
    ''' </summary>
    Private In_Criteria As String
    Private In_sGridFilter As String
    Private In_Menu As String
    Private In_sGridID As String

    Private In_sSqlTable As String
    Private In_sSqlSelect As String
    Private In_sSqlWhere As String
    Private In_sSqlKeyCol As String

    Private In_aGridEditColSum As New List(Of String)
    Private In_sSqlColName As New List(Of String)
    ''' <summary>
    ''' Shared with the delete, pending-change and save helpers; ReloadData clears it before binding
    ''' fresh data.
    ''' </summary>
    Private In_aGridEditCriteria As New List(Of String)
    Private In_sSqlLookUpEditCols As New List(Of String)
    Private In_oLookUpEditCols1 As New List(Of String)

    Private In_Tmp_LookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count taken right after the first load; FormClosed compares the final count against it
    ''' to tell whether rows were added.
    ''' </summary>
    Private In_nGridRowCount_Init As Integer = 0
    ''' <summary>
    ''' Becomes True only after a save succeeds, so FormClosed refreshes lookups only when data may
    ''' have changed.
    ''' </summary>
    Private In_nFind As Boolean = False
    ''' <summary>
    ''' Set when access is denied so FormClosing closes without asking to save.
    ''' </summary>
    Private In_IsFormClosing As Boolean = False
    Private In_sGridColEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit


    ''' <summary>
    ''' IsDeleteF7 is kept as the key of the row to focus after loading, with -1 meaning none.
    ''' bool_IsDeleteF7 shows or hides the find-panel toggle and bool_IsSave_ the auto-filter
    ''' toggle. Either lookup argument may be Nothing; FormClosed refreshes only the ones given.
    ''' </summary>
    Public Sub New(Optional vCriteria As String = "Id", Optional vTitle As String = "",
                   Optional vFilter As String = "", Optional IsDeleteF7 As String = "-1",
                   Optional bool_IsDeleteF7 As Boolean = True,
                   Optional bool_IsSave_ As Boolean = True,
                   Optional bool_IsSaved As Boolean = True,
                   Optional LookUpControl As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional LookUpControl_ As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        '
        InitializeComponent()
        In_Criteria = vCriteria
        If vTitle.Length > 0 Then Me.Text = vTitle

        In_LookUpEdit = LookUpControl
        In_Tmp_LookUp = LookUpControl_
        In_sGridID = IsDeleteF7
        In_sGridFilter = vFilter

        If bool_IsDeleteF7 Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If bool_IsSave_ Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Bounds are stored on every close; the lookup refresh happens only when a save succeeded
    ''' during this session.
    ''' </summary>
    Private Sub T_Model_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '
        Call FormLauncher.SaveFormBounds(Me)

        'Update nilai LookUpCenterEdit.
        '
        If In_nFind Then
            If In_LookUpEdit IsNot Nothing Then
                Call GridHelper.RefreshLookUpValue(In_LookUpEdit)
                ' Example: 10 rows at load, 12 at close, and a lookup value that fails validation,
                ' so the lookup gets MAX(Id) from the table, the highest key.
                If Not GridHelper.ValidateLookUpEdit(In_LookUpEdit, String.Empty, False, False) And GridView.DataRowCount > In_nGridRowCount_Init Then
                    In_LookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & In_Criteria & ") FROM " & In_sGridLayout)
                End If
            End If
            If In_Tmp_LookUp IsNot Nothing Then
                Call GridHelper.InitLookUpRepository(In_Tmp_LookUp)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The prompt appears only when the helper reports pending changes or deletions. Yes commits
    ''' the open cell and row, saves without reloading, and keeps the form open if the row is
    ''' rejected or anything is still pending; Cancel keeps it open; No closes and drops the edits.
    ''' </summary>
    Private Sub T_Model_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If In_IsFormClosing Then Return
            If GridHelper.HasPendingChangesOrDeletions(GridView, In_aGridEditCriteria) Then
                Dim nResult As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Data has changed. Save changes?"), TranslationModule.Translate("Save"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If nResult = DialogResult.Yes Then
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow Then
                        Call SaveGridRow(False)
                    Else
                        e.Cancel = True
                    End If
                    If GridHelper.HasPendingChangesOrDeletions(GridView, In_aGridEditCriteria) Then e.Cancel = True
                ElseIf nResult = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub InitGridOptions()
        Try
        Catch
        End Try
    End Sub

    Private Sub SetGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Column names are fixed; if one is missing the exception ends this method and the
            ' settings after it are skipped.
            GridView.Columns("id").Visible = False
            GridView.Columns("Code").Width = 60
            GridView.Columns("Name").Width = 450
            GridView.Columns("Qty").Width = 100
            GridView.Columns("Weight").Width = 100
            ' One precision editor is registered with the grid control and shared by the Qty and
            ' Weight columns.
            In_sGridColEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            GridControl.RepositoryItems.Add(In_sGridColEdit)
            GridView.Columns("Qty").ColumnEdit = In_sGridColEdit
            GridView.Columns("Weight").ColumnEdit = In_sGridColEdit
        Catch
        End Try
    End Sub

    Private Sub T_Model_Load(sender As Object, e As EventArgs) Handles Me.Load
        '
        Try
            ' Without permission for feature 237 the wait form is closed first so it cannot cover
            ' the message, and In_IsFormClosing keeps the close from prompting to save.
            If Not MainMenuHelper.IsFeatureAllowed(237, "Admin") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Access FORM No : ") & 237 & "," & AppHelper.AppInfo, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                In_IsFormClosing = True
                Me.Close()
            End If
            Call FormLauncher.RestoreFormBounds(Me, 800, 620)

            In_aGridLayout = DataAccess2.GetTableSchema(In_sGridLayout)
            If In_aGridLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Table structure not found."), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' Captions for the four edited columns are written into the schema list before the
            ' layout is applied; Weight shows its unit.
            GridHelper.SetColumnLayoutValue("Code", "Code", In_aGridLayout)
            GridHelper.SetColumnLayoutValue("Name", "Name", In_aGridLayout)
            GridHelper.SetColumnLayoutValue("Qty", "Qty", In_aGridLayout)
            GridHelper.SetColumnLayoutValue("Weight", "Weight (Kg)", In_aGridLayout)

            ' The WHERE part is empty and id is the key column; JoinNonEmpty builds the query text
            ' that ReloadData runs from these pieces.
            In_sSqlTable = " FROM " & In_sGridLayout
            In_sSqlWhere = String.Empty
            In_sSqlKeyCol = "id"
            In_sSqlSelect = DataAccess.JoinNonEmpty(In_sSqlTable, In_sSqlWhere, In_sSqlKeyCol)

            'LoadData
            Call ReloadData()

            ' Taken before any edits so FormClosed can detect added rows.
            In_nGridRowCount_Init = GridView.DataRowCount

            ' Layout is applied after the first bind so the grid already has its columns; the two
            ' blank lists match the edited-column count it leaves behind.
            GridHelper.ApplyColumnLayout(GridView, In_aGridLayout, In_aGridEditCol)
            In_aGridEditColSum = DataAccess.CreateBlankStrings(In_aGridEditCol.Count)
            In_sSqlColName = DataAccess.CreateBlankStrings(In_aGridEditCol.Count)
            GridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly with Nothing so the grid matches the toggles'
            ' initial checked state; neither reads its arguments.
            Bar_btn_Find_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            Call InitGridOptions()
            Call SetGridColumns(GridView)

            ' Forces the grid to build its rows so the focus call can find the row passed to the
            ' constructor.
            GridControl.ForceInitialize()
            If In_sGridID <> "-1" Then
                Call GridHelper.FocusRowByValue(GridView, In_sGridID, In_Criteria)
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally so captions are translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the stored query into a table named Temp and binds it to the grid behind a wait form;
    ''' used on load, on refresh and after a save.
    ''' </summary>
    Private Sub ReloadData()
        '
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim oData As Object = DataAccess2.FillDataTable(In_sSqlSelect, "Temp")
            ' On Nothing the grid keeps its current data and the criteria list is not cleared;
            ' Finally still closes the wait form.
            If oData Is Nothing Then Return
            ' Entries refer to rows of the previous data source, so they are dropped before
            ' rebinding.
            In_aGridEditCriteria.Clear()
            GridControl.DataSource = oData
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub Bar_btn_Reload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Call ReloadData()
    End Sub

    Private Sub Bar_btn_Delete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes proceeds; No and Cancel both leave the rows as they are.
            If XtraMessageBox.Show(TranslationModule.Translate("Delete selected data?"), TranslationModule.Translate("Confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(GridView, In_aGridEditCriteria, In_Criteria)
        Catch
        End Try
    End Sub

    Private Sub Bar_btn_Print_Click(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        '
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Both options are set together so the panel is either permanently shown or fully unavailable.
    ''' </summary>
    Private Sub Bar_btn_Find_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        '
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the cell being edited into the row and UpdateCurrentRow runs ValidateRow;
    ''' the save runs only when the row is accepted, and then reloads the grid.
    ''' </summary>
    Private Sub Bar_btn_Save_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then
            Call SaveGridRow(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem is disabled during the save so a second click cannot start another, and Finally
    ''' re-enables it even on failure. IsUpdate False, used when closing, skips reloading a form
    ''' that is about to close.
    ''' </summary>
    Private Sub SaveGridRow(ByVal IsUpdate As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, In_sGridLayout, In_sSqlTable, In_Criteria, In_aGridLayout, In_aGridEditCol, In_aGridEditColSum, In_aGridEditCriteria, Nothing, Nothing, False) Then
                In_nFind = True
                If IsUpdate Then
                    Call ReloadData()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog for rows rejected in ValidateRow.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Code, Name, Qty and Weight must all be filled; e is passed so the helper can mark the row
    ''' invalid and block the commit.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(view, "Code", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Name", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Qty", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Weight", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key asks the same question as the delete bar button before removing the selected
    ''' rows.
    ''' </summary>
    Private Sub F_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown

        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Delete selected data?"), TranslationModule.Translate("Confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(GridView, In_aGridEditCriteria, In_Criteria)
        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        Bar_btn_Save_Click(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Bar_btn_Delete_ItemClick(Nothing, Nothing)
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

    Private Sub Bar_btn_New_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.ShownEditor

        Try
            ' A column whose Tag is an Integer limits the text editor to its absolute value, so a
            ' Tag of -30 or 30 both give MaxLength 30.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim _rep As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                _rep.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error :" & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes by calling the bar button handlers with Nothing,
    ''' which none of them read.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '
        If e.KeyCode = Keys.F5 Then
            Bar_btn_New_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Bar_btn_Save_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Bar_btn_Delete_ItemClick(Nothing, Nothing)
        End If

    End Sub
End Class
