' A form edits the rows of one database table in a grid and writes them back on demand. Load reads
' the table schema, builds the select command, fills the grid, records the starting row count and
' applies the column layout. The schema and the lists Flds, FldsExp and NotTransactionRows filled
' there are reused by every save, delete and close check. SaveTransact hands modified rows to
' GridHelper and sets Edited on success. Closing either prompts to save pending work or, once
' Edited is set, refreshes the lookup controls the caller passed in.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Public Class GridEditForm5
    Dim LookUpEdit1 As LookUpEdit
    ''' <summary>
    ''' Fixed when the form is created; every query, save and read-back on close targets this one
    ''' table.
    ''' </summary>
    Dim TableName As String = CallerVerifier.GetString2(-1144390896)
    ''' <summary>
    ''' Stays Nothing until Load; if the schema comes back with no Fields the form reports an error
    ''' and closes.
    ''' </summary>
    Dim TableColumns As ProcessingState.ColumnLists = Nothing
    Dim DBselectCmd As String
    Dim DBinsertCmd As String
    Dim DBdeleteCmd As String
    Dim DBsearchCmd As String
    Dim orderCmd As String
    Dim DBorderBy As String
    Dim Prefix0 As String
    ''' <summary>
    ''' Filled by ApplyColumnLayout during Load; FldsExp and ColReadOnly are then sized to its
    ''' count, so it must be filled before them.
    ''' </summary>
    Dim Flds As New List(Of String)
    Dim FldsExp As New List(Of String)
    Dim FldsMandatory As New List(Of String)
    Dim CellValidate As New List(Of String)
    Dim ColReadOnly As New List(Of String)
    ''' <summary>
    ''' Shared by delete, save and the pending-change check on close; LoadData clears it, so each
    ''' reload starts with nothing pending.
    ''' </summary>
    Dim NotTransactionRows As New List(Of String)
    Dim ReposLookUp1 As RepositoryItemLookUpEdit
    Dim Visibly As String
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success; FormClosed refreshes the caller's
    ''' lookup controls only when it is True.
    ''' </summary>
    Dim Edited As Boolean = False
    ''' <summary>
    ''' Set when the feature check in Load fails, so FormClosing returns before asking about unsaved
    ''' changes.
    ''' </summary>
    Dim WithoutvalidatingForm As Boolean = False
    ''' <summary>
    ''' Holds the key column name from MasterKeyName (default "Id"), used to focus, delete and save
    ''' rows and to read a value back for the picker.
    ''' </summary>
    Dim encrypDataCheck As String
    ''' <summary>
    ''' Row count right after the first load, before any user edit; FormClosed compares the final
    ''' count against it to detect added rows.
    ''' </summary>
    Dim transactionCount As Integer = 0


    ''' <summary>
    ''' Stores the caller's options for Load and close. An empty FormCaption keeps the designer
    ''' caption; bt1 and bt2 show or hide the find-panel and auto-filter toggles.
    ''' </summary>
    Sub New(Optional ByVal MasterKeyName As String = "Id", Optional ByVal FormCaption As String = "", Optional ByVal prefix As String = "", Optional ByVal Visibility As String = "-1", Optional ByVal bt1 As Boolean = True, Optional ByVal bt2 As Boolean = True, Optional ByVal bt3 As Boolean = True, Optional ByVal ctrate As LookUpEdit = Nothing, Optional riCate As RepositoryItemLookUpEdit = Nothing)
        ' This call is required by the Windows Form Designer.
        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
        '
        encrypDataCheck = MasterKeyName
        If FormCaption.Length > 0 Then
            Me.Text = FormCaption
        End If
        ' ctrate and riCate belong to the caller; this form only refreshes them on close, and
        ' either may be Nothing.
        LookUpEdit1 = ctrate
        ReposLookUp1 = riCate
        Visibly = Visibility
        Prefix0 = prefix
        '
        If bt1 Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If bt2 Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' The linked picker is refreshed only after a successful save. If its value no longer
    ''' validates and rows were added, it gets a value read back from TableName. For example, 3 rows
    ''' at load and 4 now gives 4 &gt; 3.
    ''' </summary>
    Private Sub FormClosing1(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If Edited = True Then
            If LookUpEdit1 IsNot Nothing Then
                GridHelper.RefreshLookUpValue(LookUpEdit1)
                If GridHelper.ValidateLookUpEdit(LookUpEdit1, "", False, False) = False And MainView.DataRowCount > transactionCount Then
                    LookUpEdit1.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & encrypDataCheck & CallerVerifier.GetString2(-1144201438) & TableName)
                End If
            End If
            If ReposLookUp1 IsNot Nothing Then
                ' Rebuilds the repository item so grid cells that use it can offer rows added
                ' here.
                GridHelper.InitLookUpRepository(ReposLookUp1)
            End If
        End If
    End Sub

    Private Sub FormClosing2(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs before FormClosed. Yes saves and closes only if nothing stays pending, No closes
        ' and drops the changes, and Cancel keeps the form open; No is the default button.
        Try
            If WithoutvalidatingForm Then
                Exit Sub
            End If
            If GridHelper.HasPendingChangesOrDeletions(MainView, NotTransactionRows) Then
                Dim msgRes1 As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If msgRes1 = vbYes Then
                    'Kλεισε τον ενεργό editor πριν την αποθηκευση.
                    'Κάνε UPDATE την εγγραφή.
                    MainView.CloseEditor()
                    ' False skips the reload, since the form is closing anyway. A rejected row or a
                    ' failed save keeps the form open.
                    If MainView.UpdateCurrentRow Then SaveTransact(False) Else e.Cancel = True
                    ' Checked again after saving, so any change the save left behind keeps the
                    ' form open.
                    If GridHelper.HasPendingChangesOrDeletions(MainView, NotTransactionRows) Then e.Cancel = True
                ElseIf msgRes1 = vbCancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub AdjustItems()
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hides the ordering column and sets the widths of the two columns ValidateRow requires. If a
    ''' column lookup throws, the catch skips the remaining lines, leaving later widths at their
    ''' defaults.
    ''' </summary>
    Private Sub AdjustColumns(ByVal view As GridView)
        Try
            MainView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainView.Columns(CallerVerifier.GetString2(-1144030224)).Width = 340
            MainView.Columns(CallerVerifier.GetString2(-1144115265)).Width = 90
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: schema before layout values, LoadData before transactionCount and
    ''' ApplyColumnLayout, and Flds before FldsExp and ColReadOnly.
    ''' </summary>
    Private Sub FrmTasksNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                WithoutvalidatingForm = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 500, 520)
            TableColumns = DataAccess2.GetTableSchema(TableName)
            If TableColumns.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Layout values go into TableColumns here so ApplyColumnLayout can read them a few
            ' lines later.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144030224), CallerVerifier.GetString2(-1144246832), TableColumns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144246835), TableColumns)

            DBselectCmd = CallerVerifier.GetString2(-1144880693) & TableName
            orderCmd = ""
            DBorderBy = CallerVerifier.GetString2(-1144101327)
            ' orderCmd is empty, so the search command is built from the select command and the
            ' ordering column.
            DBsearchCmd = DataAccess.JoinNonEmpty(DBselectCmd, orderCmd, DBorderBy)

            LoadData()
            ' Counted before the user can add rows; on close, for example, 3 here and 4 then means
            ' a row was added.
            transactionCount = MainView.DataRowCount
            GridHelper.ApplyColumnLayout(MainView, TableColumns, Flds)
            FldsExp = DataAccess.CreateBlankStrings(Flds.Count)
            ColReadOnly = DataAccess.CreateBlankStrings(Flds.Count)
            MainView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing so the view picks up the toggles' initial checked state; the
            ' handlers read only each item's Checked value.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            AdjustItems()
            AdjustColumns(MainView)


            ' Forces the grid to build its view and rows before a row is focused by value.
            DataGrid.ForceInitialize()

            ' When Visibly matches the fixed marker no row is focused; otherwise it is treated as
            ' a key value, and the row whose key column equals it gets focus.
            If Visibly = CallerVerifier.GetString2(-1144004860) Then
            Else
                GridHelper.FocusRowByValue(MainView, Visibly, encrypDataCheck)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' In Finally so the form is translated on both the normal path and the error path.
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)

        End Try
    End Sub


    ''' <summary>
    ''' Replacing the data source drops any unsaved edits in the grid. The wait form is closed in
    ''' Finally, so a failed query does not leave it open.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            NotTransactionRows.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(DBsearchCmd, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes deletes; No is the default button, and Cancel acts like No.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim msgRes1 As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msgRes1 = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainView, NotTransactionRows, encrypDataCheck)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Print preview and print share this handler, so both open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintButtonItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub


    ''' <summary>
    ''' CloseEditor commits the cell being typed in; UpdateCurrentRow runs ValidateRow, and a
    ''' rejected row stops the save.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        MainView.CloseEditor()
        If MainView.UpdateCurrentRow() Then SaveTransact(True)
    End Sub

    ''' <summary>
    ''' The save button is disabled during the write to block a second save and re-enabled in
    ''' Finally even when an exception is thrown. Refreshing is False when called while closing.
    ''' </summary>
    Private Sub SaveTransact(ByVal Refreshing As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainView, TableName, DBselectCmd, encrypDataCheck, TableColumns, Flds, FldsExp, NotTransactionRows, Nothing, Nothing, False) Then
                Edited = True
                If Refreshing Then
                    LoadData()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub MainView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainView.CellValueChanged
    End Sub

    ''' <summary>
    ''' NoAction stops the grid's own error dialog when ValidateRow rejects a row.
    ''' </summary>
    Private Sub MainView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Rejects the row when either of the two required columns is empty; the same columns get
    ''' layout values and widths in Load.
    ''' </summary>
    Private Sub MainView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144115265), e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key asks the same confirmation as the toolbar delete before handing the selection
    ''' to GridHelper.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim msgRes1 As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msgRes1 = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainView, NotTransactionRows, encrypDataCheck)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The context menu reuses the toolbar handler, so both paths commit the editor and validate
    ''' the row first.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainView.AddNewRow()
    End Sub

    ''' <summary>
    ''' When the focused column's Tag holds an Integer, a static Math method named by a string is
    ''' called through reflection with that Tag. Its result becomes the text editor's MaxLength.
    ''' </summary>
    Private Sub MainView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles MainView.ShownEditor
        Try
            If TypeOf MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(CType(MainView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), System.Reflection.BindingFlags.InvokeMethod Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static, Nothing, Nothing, New Object() {MainView.FocusedColumn.Tag}))
            End If
        Catch ex As Exception
            ' Any failure there is shown as an alert for 10000 milliseconds, that is 10 seconds.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MainView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles MainView.InitNewRow


    End Sub


    ''' <summary>
    ''' Each key is tested on its own, so F5 adds a row, F6 saves and F7 deletes through the same
    ''' handlers as the toolbar.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            'Δημιουργία νεας εγγραφής
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            'πατημα πληκτρου save 
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            'Διαγραφή
            DeleteItem_ItemClick(Nothing, Nothing)
        End If

    End Sub


End Class
