' Shows one database lookup table in an editable grid that can be filtered to a single Plat value,
' with add, save, delete, find-panel and auto-filter commands. The Load handler checks permission,
' reads the table schema and builds the query text once, then loads rows and sets up columns and
' lookup editors. Every reload goes through the parameterless LoadFirstCategory, and every save
' goes through the Boolean overload, which can reload afterwards. RmvList gathers rows marked for
' deletion until the next save or reload. On close, unsaved work is offered for saving, and the
' caller's lookup editors are refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public Class LookupGridForm3

    ''' <summary>
    ''' Only stores options for the Load handler: ghid becomes the Plat filter and default, and
    ''' strId is the key value of the row to focus after loading.
    ''' </summary>
    Public Sub New(Optional fieldName As String = "Id", Optional frmText As String = "", Optional strId As String = "-1", Optional BarAdd As Boolean = True, Optional BarFind As Boolean = True, Optional BarFindGrid As Boolean = True, Optional LSearch As LookUpEdit = Nothing, Optional RSearch As RepositoryItemLookUpEdit = Nothing, Optional ghid As Integer = 0)
        ' This call is required by the designer.
        InitializeComponent()
        ' Names the key column used to find the row to focus and to identify rows when deleting or
        ' saving.
        frmId = fieldName
        ' Add any initialization after the InitializeComponent() call.
        gridFocus = ghid
        ' An empty frmText keeps the caption set in the designer.
        If frmText.Length > 0 Then Me.Text = frmText
        ' When given, these caller-owned editors are refreshed in FormClosed so they pick up rows
        ' edited here.
        FSearch = LSearch
        rSourceSearch = RSearch
        LookupId = strId
        If BarAdd Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If BarFind Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub
    ''' <summary>
    ''' cnString names the table used for the schema, the query and the save; frmRuleId is the
    ''' permission rule checked on load.
    ''' </summary>
    Dim cnString As String = "LookupTable" : Const frmRuleId As Integer = 238

    Dim dataSetting As ProcessingState.ColumnLists = Nothing
    Dim upCat As List(Of String) = New List(Of String)
    Dim arrupcat As List(Of String) = New List(Of String)
    Dim prevValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Holds rows marked for deletion; it is emptied on every reload, so marks that were not saved
    ''' are discarded.
    ''' </summary>
    Dim RmvList As List(Of String) = New List(Of String)
    Dim gridFocus As Integer
    Dim frmId As String
    Dim SQLStr As String : Dim dttClip As String
    Dim FSearch As LookUpEdit : Dim rSourceSearch As RepositoryItemLookUpEdit
    Dim rrncd1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Dim rrnpm1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Dim rrnrcn1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Dim LookupId As String
    Dim cFilter As String : Dim Ordr As String
    Private Sub LookupGridForm3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' Runs after the form is gone, so the caller's lookups are rebuilt from whatever was
            ' actually saved.
            If Not FSearch Is Nothing Then GridHelper.RefreshLookUpValue(FSearch)
            If Not rSourceSearch Is Nothing Then GridHelper.InitLookUpRepository(rSourceSearch)
        Catch ex As Exception
        End Try
    End Sub
    Dim stopClose As Boolean = False
    Private Sub LookupGridForm3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set when access was denied, so closing skips the unsaved-changes prompt.
            If stopClose Then Return
            If Not GridHelper.HasPendingChangesOrDeletions(GridView, RmvList) Then Exit Sub
            ' No is the default button, so pressing Enter closes without saving.
            Dim Interep As Integer = XtraMessageBox.Show(TranslationModule.Translate("Wish to save record ?" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                    "Yes   - to save all data." & Chr(13) & Chr(10) & "No   - close window without save.     " & Chr(13) & Chr(10) & _
                    "Cancel- to return without saving."), TranslationModule.Translate("Save Record ?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Interep = DialogResult.Yes Then
                'End the edit mode of the current cell so that the value entered by the user is parsed.
                GridView.CloseEditor()
                'Commit the data to the BindingSource. 
                If GridView.UpdateCurrentRow Then
                    'Add and update data in table.
                    LoadFirstCategory(False)
                    ' Saves without reloading; if changes or deletions are still pending
                    ' afterwards, the save did not fully succeed and the form stays open.
                    If GridHelper.HasPendingChangesOrDeletions(GridView, RmvList) Then e.Cancel = True
                Else
                    ' A row that fails validation cannot be committed, so the close is cancelled
                    ' rather than losing it.
                    e.Cancel = True
                End If
            ElseIf Interep = DialogResult.Cancel Then
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Attaches a lookup editor to each of the three reference columns, each bound through its Tag
    ''' with NOMORAJU as the value and Nama as the display text; it must run after data is loaded,
    ''' because it addresses the grid columns by name.
    ''' </summary>
    Private Sub RepositoryGrid()
        Try
            rrncd1.Tag = "TagPrefix" & DataAccess.FormatLabelText("TagKey", String.Empty, False) & "TagSuffix"
            GridHelper.BindRepositoryLookUpFromFile(rrncd1, rrncd1.Tag, "NOMORAJU", "Nama", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rrncd1)
            GridView.Columns("rrncd").ColumnEdit = rrncd1

            rrnpm1.Tag = """Id="")=-1]"""
            GridHelper.BindRepositoryLookUpFromFile(rrnpm1, rrnpm1.Tag, "NOMORAJU", "Nama", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rrnpm1)
            GridView.Columns("rrnpm").ColumnEdit = rrnpm1

            rrnrcn1.Tag = """Id="")=-1]"
            GridHelper.BindRepositoryLookUpFromFile(rrnrcn1, rrnrcn1.Tag, "NOMORAJU", "Nama", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rrnrcn1)
            GridView.Columns("rrnrcn").ColumnEdit = rrnrcn1

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Repository Grid " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridPropertyChanging(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("NOMORAJU").Visible = False
            ' With a filter such as gridFocus = 5, every row shares the same Plat, so the column
            ' is hidden; with 0 it is shown 180 wide.
            If gridFocus = 0 Then GridView.Columns("Plat").Width = 180 Else GridView.Columns("Plat").Visible = False
            GridView.Columns("rrncd").Width = 220
            GridView.Columns("rrnpm").Width = 170
            GridView.Columns("rrnrcn").Width = 170
            GridHelper.MakeColumnHeaderBold(GridView, "Plat")
            GridHelper.MakeColumnHeaderBold(GridView, "rrncd")
            GridHelper.MakeColumnHeaderBold(GridView, "rrnpm")
            GridHelper.MakeColumnHeaderBold(GridView, "rrnrcn")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Grid Setting " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: schema, query text, data load, column layout, then editors, and focusing
    ''' last, once the grid holds rows.
    ''' </summary>
    Private Sub FrmShown(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(frmRuleId, "Can") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("You are not permitted to Access this Form. " & Chr(13) & Chr(10) & _
                "Your access level is ") & CStr(frmRuleId) & _
                " which is below the minimum required access level for this action. " & AppHelper.AppInfo, TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Prevents the closing prompt from running on a form that never loaded data.
                stopClose = True
                Me.Close()
                Return
            End If

            FormLauncher.RestoreFormBounds(Me, 600, 500)

            ' A schema with no Fields is treated as access denied.
            dataSetting = DataAccess2.GetTableSchema(cnString)
            If dataSetting.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("You are not permitted to Access this Form. "), TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            GridHelper.SetColumnLayoutValue("Plat", "NOMORAJU", dataSetting)
            GridHelper.SetColumnLayoutValue("rrncd", "ShowName", dataSetting)
            GridHelper.SetColumnLayoutValue("rrnpm", "ShowName", dataSetting)
            GridHelper.SetColumnLayoutValue("rrnrcn", "ShowName", dataSetting)

            SQLStr = "SourcePrefix" & cnString
            ' For example, gridFocus = 7 gives the filter "FilterPrefix7FilterSuffix"; 0 gives no
            ' filter, so all rows load.
            If gridFocus = 0 Then cFilter = String.Empty Else cFilter = "FilterPrefix" & gridFocus.ToString() & "FilterSuffix"
            Ordr = String.Empty
            ' Built once here, so every refresh and post-save reload uses the same source and
            ' filter.
            dttClip = DataAccess.JoinNonEmpty(SQLStr, cFilter, Ordr)

            LoadFirstCategory()
            GridHelper.ApplyColumnLayout(GridView, dataSetting, upCat)
            ' Both lists are sized from upCat after the layout call, one entry per element of
            ' upCat, and are passed to the save routine.
            arrupcat = DataAccess.CreateBlankStrings(upCat.Count)
            prevValues = DataAccess.CreateBlankStrings(upCat.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly so the grid matches the bar items' initial checked
            ' state, because CheckedChanged only fires when that state changes.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            RepositoryGrid()
            GridPropertyChanging(GridView)

            ' Forces the grid to build its rows now so that the focus call below can find the
            ' requested row.
            DataGrid.ForceInitialize()
            ' The value "Remember" skips focusing; otherwise the row whose frmId column equals
            ' LookupId (default "-1") is focused.
            If Not LookupId = "Remember" Then GridHelper.FocusRowByValue(GridView, LookupId, frmId)

        Catch ex As Exception

            GridHelper.ShowTimedAlert("My List " & ex.Message.ToString, 10000)

        Finally
            ' In Finally, so the form is translated even when loading failed partway.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub
    Private Sub LoadFirstCategory()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The data is replaced from the database, so deletion marks for the old rows no longer
            ' apply.
            RmvList.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(dttClip, "LookupData")

        Catch ex As Exception

        Finally
            ' The wait form is closed in Finally, so it does not stay open when the fill throws.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadFirstCategory()
    End Sub
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes proceeds; the rows are only collected into RmvList and marked, and they are
            ' removed from the database by the next save.
            If XtraMessageBox.Show(TranslationModule.Translate("Record(s) that were Check will deleted from all related data base!. " & Chr(13) & Chr(10) & _
                                 Chr(13) & Chr(10) & "Yes to Continue." & _
                                " No to return."), TranslationModule.Translate("Security Investigation?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, RmvList, frmId)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BarButtonPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Also called from the Load handler with Nothing arguments, which is fine because neither
    ''' argument is read.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
    Private Sub BarAdd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' Also called from the Load handler with Nothing arguments; it only copies the bar item's
        ' checked state to the grid.
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub BarEditItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        'End the edit mode of the current cell so that the value entered by the user is parsed.
        GridView.CloseEditor()
        'Commit the data to the BindingSource.
        If GridView.UpdateCurrentRow Then
            'Add and update data in table.
            LoadFirstCategory(True)
        End If
    End Sub
#Region "methods"
    ''' <summary>
    ''' Saves edits, additions and RmvList deletions; reload is True for the Save command, which
    ''' refreshes the grid, and False when closing, where the form is about to go away.
    ''' </summary>
    Private Sub LoadFirstCategory(reload As Boolean)
        Try
            ' Disabled during the save so a second click cannot start an overlapping save; Finally
            ' re-enables it even on error.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, cnString, SQLStr, frmId, dataSetting, upCat, arrupcat, RmvList, Nothing, Nothing, False) Then
                ' Reloads only after a successful save, so edits are not discarded when the save
                ' fails.
                If reload Then LoadFirstCategory()
            End If

        Catch ex As Exception

        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
#End Region
    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged

    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog, so focus stays on the invalid row without a
        ' message.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' All four columns are required; a row with any of them blank cannot be committed, so it is
    ''' neither saved nor closed over.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(view, "Plat", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "rrncd", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "rrnpm", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "rrnrcn", e, True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The Delete key follows the same confirm-then-mark path as the Delete command.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Record(s) that were Check will deleted from all related data base!. " & Chr(13) & Chr(10) & _
                             Chr(13) & Chr(10) & "Yes to Continue." & _
                            " No to return."), TranslationModule.Translate("Security Investigation?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, RmvList, frmId)
            End If
        End If
    End Sub
#Region "Menu Grid"
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' The context-menu items reuse the toolbar handlers so both paths behave the same.
        BarEditItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub SelectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub
    Private Sub DeSelectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub
    Private Sub AddRowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub
#End Region

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' Only columns whose Tag is an Integer get a length limit; other columns keep the
            ' editor default.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim edit As TextEdit = CType(GridView.ActiveEditor, TextEdit)
                Dim editProps As RepositoryItemTextEdit = edit.Properties
                ' The absolute value is used, so a Tag of -40 or 40 both limit input to 40
                ' characters.
                editProps.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Shown Editor " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            ' In filtered mode a new row takes the current Plat value, for example 5, because the
            ' Plat column is hidden and cannot be typed into.
            If gridFocus > 0 Then GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Plat"), gridFocus)
            ' The two optional references start at 0 so that ValidateRow does not reject a new row
            ' just because they were left untouched.
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("rrnpm"), 0)
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("rrnrcn"), 0)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LookupGridForm3_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar
        ' command.
        If e.KeyCode = Keys.F5 Then BarAdd_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then BarEditItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
End Class
