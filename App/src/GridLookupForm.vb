' Shows the rows of one table in an editable grid, lets the user add, edit, delete and save them,
' and refreshes the lookup editor that opened the form once it closes. Load checks a feature
' permission, reads the table schema into mMasterSql0, fills the grid through CS, builds the
' column layout and then focuses the row whose tmpMaster column matches mKey. Deleted rows collect
' in aDELETED_DATA until a save passes them, with the schema, column list and grid, to
' GridHelper.SaveModifiedGridRows. Closing with pending edits or deletions asks whether to save
' first.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid


Public NotInheritable Class GridLookupForm

    ''' <summary>
    ''' Caller's editor, passed to GridHelper.RefreshLookUpValue after the form closes when it is
    ''' set.
    ''' </summary>
    Private mLookUpEdit As LookUpEdit

    Dim targetGroup As String = "-1143382501"

    ''' <summary>
    ''' Table schema read on load. A Nothing Fields list stops the load, and the same object later
    ''' drives the layout and the save.
    ''' </summary>
    Dim mMasterSql0 As ProcessingState.ColumnLists = Nothing

    ''' <summary>
    ''' Column names filled by ApplyColumnLayout. Its count sets the size of aSHOWCOLS and
    ''' aSAVECOLS.
    ''' </summary>
    Dim mList As New List(Of String)

    Dim mv As String

    ''' <summary>
    ''' Name of the key column, taken from ipid (default "Id"). It is used to focus the initial row,
    ''' to identify deleted rows and to save.
    ''' </summary>
    Dim tmpMaster As String

    Dim sform As String = "-1143382506"

    ''' <summary>
    ''' Key value to focus after load. "-1" means no row is focused.
    ''' </summary>
    Dim mKey As String

    ''' <summary>
    ''' Query text for loading. It is rebuilt from the schema fields only when empty, so a non-empty
    ''' initial value is used as it stands.
    ''' </summary>
    Dim aTABLE As String = "-1143382022"

    Dim aSHOWCOLS As New List(Of String)

    Dim aSAVECOLS As New List(Of String)

    ''' <summary>
    ''' Rows removed by deletions but not yet saved. CS clears this list on every reload, so a
    ''' refresh drops unsaved deletions.
    ''' </summary>
    Dim aDELETED_DATA As New List(Of String)

    Private CUSTCODEDonotvalidate As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Set when the permission check fails, so FormClosing closes without the unsaved-changes
    ''' prompt.
    ''' </summary>
    Dim aCANCEL_CLOSE As Boolean = False


    ''' <summary>
    ''' by is the key value to focus after load. KEEPO sets the visibility of the find-panel toggle
    ''' and newupd that of the auto-filter-row toggle. LKE and LKEREP are the caller's editors to
    ''' refresh after closing.
    ''' </summary>
    Public Sub New(Optional ipid As String = "Id", Optional asql As String = "", Optional by As String = "-1", Optional KEEPO As Boolean = True, Optional newupd As Boolean = True, Optional addsave As Boolean = True, Optional LKE As LookUpEdit = Nothing, Optional LKEREP As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tmpMaster = ipid

        mLookUpEdit = LKE

        CUSTCODEDonotvalidate = LKEREP

        mKey = by
        If KEEPO Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If newupd Then
            Me.AutoFilterRowItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterRowItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs only once the close has been allowed: it saves the window bounds, then refreshes
    ''' whichever caller editor was supplied so it can reload the table's values.
    ''' </summary>
    Private Sub GridLookupForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If mLookUpEdit IsNot Nothing Then
            GridHelper.RefreshLookUpValue(mLookUpEdit)
        End If

        If CUSTCODEDonotvalidate IsNot Nothing Then
            GridHelper.InitLookUpRepository(CUSTCODEDonotvalidate)
        End If

    End Sub

    Private Sub GridLookupForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            If aCANCEL_CLOSE Then

                Exit Sub
            End If
            ' Counts both edited grid rows and collected deletions as changes.
            Dim hasChanges As Boolean = GridHelper.HasPendingChangesOrDeletions(DataView, aDELETED_DATA)
            If hasChanges Then
                ' Yes saves, No closes without saving and Cancel keeps the form open. The default
                ' button is the second one, No.
                Dim u As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144247326"), TranslationModule.Translate("-1144247433"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If u = DialogResult.Yes Then
                    ' Commits the active cell editor and the focused row before saving. If row
                    ' validation fails, the close is cancelled.
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow Then
                        ImportCustomerData(False)
                        ' Rechecks after the save. Anything still pending means the save did not
                        ' complete, so the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, aDELETED_DATA) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If

                ElseIf u = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub LC()
        Try

        Catch ex As Exception

        End Try
    End Sub


    Private Sub findCol(ByVal view As GridView)
        Try
            GridHelper.ApplyColumnWidths(DataGrid, DataView, Me, sform, False, False)
        Catch ex As Exception

        End Try

    End Sub


    Private Sub GridLookupForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' Feature 86 must be allowed. Otherwise the wait form is closed, an error is shown and
            ' the form closes with aCANCEL_CLOSE set, so no save prompt appears.
            If Not MainMenuHelper.IsFeatureAllowed(86, "clients") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144247495") & 86 & "-1144108132" & AppHelper.AppInfo, TranslationModule.Translate("-1144101147"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                aCANCEL_CLOSE = True
                Me.Close()
                Exit Sub
            End If

            FormLauncher.RestoreFormBounds(Me, 610, 500)

            mMasterSql0 = DataAccess2.GetTableSchema(targetGroup)

            If mMasterSql0.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144247062"), TranslationModule.Translate("-1144101147"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Sets layout values for three columns in the schema before the layout is applied to
            ' the view.
            GridHelper.SetColumnLayoutValue("-1143382154", "-1143382207", mMasterSql0)
            GridHelper.SetColumnLayoutValue("-1143382262", "-1143382243", mMasterSql0)
            GridHelper.SetColumnLayoutValue("-1143398230", "-1143398210", mMasterSql0)


            If aTABLE.Length = 0 Then
                aTABLE = SqlClauseBuilder.BuildArrayValueList(targetGroup, mMasterSql0.Fields, True)
            End If


            ' Loads the data before ApplyColumnLayout runs on DataView and mList is filled.
            CS()


            GridHelper.ApplyColumnLayout(DataView, mMasterSql0, mList)

            DataView.Columns(0).Visible = False
            aSHOWCOLS = DataAccess.CreateBlankStrings(mList.Count)
            aSAVECOLS = DataAccess.CreateBlankStrings(mList.Count)

            DataView.OptionsView.ColumnAutoWidth = True

            ' Called directly with Nothing so the view matches the toggle states set in the
            ' constructor.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)

            LC()

            findCol(DataView)

            DataGrid.ForceInitialize()

            If mKey <> "-1" Then
                GridHelper.FocusRowByValue(DataView, mKey, tmpMaster)
            End If

        Catch ex As Exception
            ' Any load error is shown for 10000 ms, and the form is still translated in Finally.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Reloads the grid from aTABLE behind a wait form. Because aDELETED_DATA is cleared first, a
    ''' refresh drops deletions that were not saved. Errors are ignored, and Finally closes the wait
    ''' form on every path.
    ''' </summary>
    Private Sub CS()
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            aDELETED_DATA.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(aTABLE, "-1144099859")

        Catch ex As Exception

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        CS()


    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try

            ' Only an explicit Yes deletes. No and Cancel both exit. The removed rows stay in
            ' aDELETED_DATA, identified through tmpMaster, until the next save.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144197535"), TranslationModule.Translate("-1144075163"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(DataView, aDELETED_DATA, tmpMaster)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub


    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()

        End If


    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged

        DataView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked

    End Sub

    ''' <summary>
    ''' Commits the open editor and the focused row. The save runs only if the row passes
    ''' validation.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick


        DataView.CloseEditor()

        If DataView.UpdateCurrentRow Then
            ImportCustomerData(True)
        End If

    End Sub

    Private Sub ImportCustomerData(by As Boolean)


        Try

            GridHelper.SaveModifiedGridRows(Me, DataView, targetGroup, aTABLE, tmpMaster, mMasterSql0, mList, aSHOWCOLS, aDELETED_DATA, Nothing, Nothing, False)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error dialog when a row fails validation.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow


        Try


            Dim View As GridView = CType(sender, GridView)
            ' Rejects a row whose checked column is empty. That failure makes UpdateCurrentRow
            ' return False, which blocks both the save and the save-before-close path.
            GridHelper.ValidateNonEmptyString(View, "-1143382154", e)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key uses the same confirmation and deletion as the toolbar delete item.
        If e.KeyCode = Keys.Delete Then

            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("-1144197535"), TranslationModule.Translate("-1144075163"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(DataView, aDELETED_DATA, tmpMaster)

        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click

        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click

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

    Private Sub GridLookupForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Shortcut keys: F5 adds a row, F6 saves and F7 deletes, through the same handlers as the
        ' toolbar items.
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

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try

            ' For a column whose Tag holds an integer, the text editor's MaxLength becomes its
            ' absolute value. For example, a Tag of -50 or 50 gives a 50-character limit.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim a2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                a2.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            ' Editor setup errors are shown for 10000 ms and do not stop the editing.
            GridHelper.ShowTimedAlert("-1144208062" & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
