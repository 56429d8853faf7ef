' Shows one database table in an editable grid. The schema, column layout and data load when the
' form opens, and the user adds, edits and deletes rows from bar items, menu items or keys.
' Deleted rows collect in m_CanDeletedList until SaveModifiedGridRows writes them together with
' the edited rows. Form_Load must succeed first, because saving and layout both use the schema in
' m_DatabaseRecord and the query in m_Sql. On close the form asks about unsaved work, stores its
' bounds and refreshes the calling lookup editor.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public NotInheritable Class DataGridForm29

#Region " Constructor "
    ''' <summary>
    ''' Value the form tries to focus after loading when a name column is given. It is also passed
    ''' to the delete and save helpers.
    ''' </summary>
    Private m_CallerID As String
    ''' <summary>
    ''' The two Show flags only make the bar toggles visible or hidden. Whether the find panel or
    ''' auto-filter row is actually on comes from each item's Checked state, which Form_Load
    ''' applies.
    ''' </summary>
    Public Sub New(
        Optional ByVal a_CallerID As String = "store_id",
        Optional ByVal a_Text As String = "",
        Optional ByVal a_NameCol As String = "-1",
        Optional ByVal a_ShowFindPanel As Boolean = True,
        Optional ByVal a_ShowAutoFilter As Boolean = True,
        Optional ByVal a_AddNewEnabled As Boolean = True,
        Optional ByVal a_cmb As DevExpress.XtraEditors.LookUpEdit = Nothing)

        InitializeComponent()

        m_CallerID = a_CallerID
        ' An empty title leaves the designer's caption in place.
        If a_Text.Length > 0 Then Me.Text = a_Text
        m_lookupedit = a_cmb

        m_NameCol = a_NameCol

        If a_ShowFindPanel Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If a_ShowAutoFilter Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
#End Region

#Region " Variables "
    Private m_lookupedit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table key that selects both the schema loaded in Form_Load and the table
    ''' SaveModifiedGridRows writes to.
    ''' </summary>
    Private m_KeyString As String = CallerVerifier.GetString2(-1144425561)
    Private m_DatabaseRecord As ProcessingState.ColumnLists = Nothing
    Private m_FieldValues As New List(Of String)
    Private m_NameCol As String
    Private m_SerialKey As String
    Private m_Sql As String
    Private m_StorageID As String
    Private m_FirstColumnName As String
    ''' <summary>
    ''' These lists track pending work. Form_Load fills the add and update lists with blanks, one
    ''' per field, and the delete list holds rows that are removed but not yet saved.
    ''' </summary>
    Private m_CanAddList As New List(Of String)
    Private m_CanUpdateList As New List(Of String)
    Private m_CanDeletedList As New List(Of String)
#End Region

#Region " Methods "

    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) _
    Handles Me.FormClosed

        ' Lookup editor supplied by the caller, if any. Refreshing it lets the caller's editor
        ' show rows added or renamed here.
        FormLauncher.SaveFormBounds(Me)
        If m_lookupedit IsNot Nothing Then
            GridHelper.RefreshLookUpValue(m_lookupedit)
        End If

    End Sub


    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As FormClosingEventArgs) _
        Handles Me.FormClosing

        ' Any error while checking is swallowed, and closing goes ahead. A failed save keeps the
        ' form open.
        Try
            If GridHelper.HasPendingChangesOrDeletions(GridView, m_CanDeletedList) Then

                Dim Result = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                                 TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                 MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                 MessageBoxDefaultButton.Button2)
                ' The default button is No, so pressing Enter closes the form without saving. Only
                ' Cancel keeps it open without saving.
                If Result = DialogResult.Yes Then
                    ' Commits the value in the cell being edited so it becomes part of the row
                    ' before validation.
                    GridView.CloseEditor()

                    If GridView.UpdateCurrentRow Then
                        ' No reload is needed because the form is closing. The second check stops
                        ' the close if the save left changes pending.
                        SaveData(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, m_CanDeletedList) Then e.Cancel = True
                    End If
                ElseIf Result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try

    End Sub
    Private Sub SetColumnWidth(ByVal gView As GridView)

        Try
            ' A missing column throws and stops the remaining widths. The Catch then ignores the
            ' error, so the form still opens.
            GridView.Columns.Item(CallerVerifier.GetString2(-1144425617)).Width = 50
            GridView.Columns.Item(CallerVerifier.GetString2(-1144117929)).Width = 120
            GridView.Columns.Item(CallerVerifier.GetString2(-1143083927)).Width = 100
            GridView.Columns.Item(CallerVerifier.GetString2(-1143083929)).Width = 100
        Catch
        End Try
    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try
            ' 550 by 400 are the size arguments given for when no stored bounds exist.
            FormLauncher.RestoreFormBounds(Me, 550S, 400S)

            m_DatabaseRecord = DataAccess2.GetTableSchema(m_KeyString)
            ' Without a schema nothing else can be set up. After Return, the Finally block still
            ' translates the form.
            If m_DatabaseRecord.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)),
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()
                Return
            End If
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144425617), CallerVerifier.GetString2(-1143161544), m_DatabaseRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117929), CallerVerifier.GetString2(-1144169827), m_DatabaseRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143083927), CallerVerifier.GetString2(-1143083927), m_DatabaseRecord)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143083929), CallerVerifier.GetString2(-1143083929), m_DatabaseRecord)

            ' The serial key is a fixed prefix joined to the table key. It is also handed to the
            ' save helper.
            m_SerialKey = CallerVerifier.GetString2(-1143083907) & m_KeyString
            m_StorageID = String.Empty

            m_FirstColumnName = CallerVerifier.GetString2(-1144425617)
            ' The query comes from the serial key, the empty storage id and the first column,
            ' which is also the first column validated in ValidateRow.
            m_Sql = DataAccess.JoinNonEmpty(m_SerialKey, m_StorageID, m_FirstColumnName)

            LoadData()

            GridHelper.ApplyColumnLayout(GridView, m_DatabaseRecord, m_FieldValues)
            ' Sized after ApplyColumnLayout, which receives m_FieldValues, so both lists have one
            ' blank entry per field as that call leaves it.
            m_CanAddList = DataAccess.CreateBlankStrings(m_FieldValues.Count)
            m_CanUpdateList = DataAccess.CreateBlankStrings(m_FieldValues.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Passing Nothing is harmless because neither handler reads its arguments. This
            ' applies the designer's Checked states to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetColumnWidth(GridView)


            ' The grid is built now, so its rows exist before FocusRowByValue searches them.
            GridControl.ForceInitialize()

            ' A fixed sentinel value in m_NameCol means no row should be focused.
            If m_NameCol <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(GridView, m_NameCol, m_CallerID)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally so the form is translated on success, after an error,
            ' and after the early Return.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub


    Private Sub LoadData()

        Try
            ' The last argument is False, so no exception is thrown if a wait form is already
            ' showing.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Pending deletions refer to rows of the old data source, so they are dropped before
            ' it is replaced. Reloading does not ask about unsaved edits.
            m_CanDeletedList.Clear()

            GridControl.DataSource = DataAccess2.FillDataTable(m_Sql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            ' Runs in Finally so a failed fill never leaves the wait form open. A failed fill
            ' shows its own alert and returns Nothing, which empties the grid.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    Private Sub ReloadItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles ReloadItem.ItemClick

        LoadData()
    End Sub

    Private Sub DeleteRowsItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles DeleteRowsItem.ItemClick

        Try
            ' Anything other than Yes aborts, and the default button is No.
            If XtraMessageBox.Show(
                    TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                    TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                    MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Return
            End If
            ' The helper records the removed rows in m_CanDeletedList. They are written only on
            ' the next save.
            GridHelper.CollectAndDeleteSelectedRows(GridView, m_CanDeletedList, m_CallerID)
        Catch
        End Try
    End Sub

    Private Sub PrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick

        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles FindPanelItem.CheckedChanged

        If Me.FindPanelItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            ' AlwaysVisible keeps the panel open even when it is empty. ShowFindPanel and
            ' HideFindPanel apply the change immediately.
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles AutoFilterItem.CheckedChanged

        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles SaveItem.ItemClick

        ' UpdateCurrentRow raises ValidateRow. If it returns False, the row is invalid and nothing
        ' is saved.
        GridView.CloseEditor()

        If GridView.UpdateCurrentRow Then

            SaveData(True)
        End If
    End Sub


    Private Sub SaveData(ByVal a_ReLoadData As Boolean)

        Try
            ' SaveItem is disabled during the save so it cannot start again before the first save
            ' ends. Finally turns it back on even if the save throws.
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, m_KeyString, m_SerialKey, m_CallerID, m_DatabaseRecord, m_FieldValues, m_CanAddList, m_CanDeletedList, Nothing, Nothing, True) Then
                ' The data is reloaded only after a save that reports success, so a failed save
                ' keeps the user's edits on screen.
                If a_ReLoadData Then
                    LoadData()
                End If
            End If

        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) _
        Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's own error message for a row that fails ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) _
        Handles GridView.ValidateRow

        Try
            Dim View As GridView = sender
            ' The same two columns get the first two widths in SetColumnWidth. Both must be
            ' non-empty before a row can be committed.
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144425617), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144117929), e, True)
        Catch
        End Try
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then

            ' Uses the same confirmation as DeleteRowsItem_ItemClick, so Delete and F7 behave
            ' alike.
            If XtraMessageBox.Show(
                    TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                    TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                    MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, m_CanDeletedList, m_CallerID)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles SaveMenuItem.Click
        ' These menu handlers reuse the bar handlers with Nothing arguments, which those handlers
        ' never read.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles DeleteMenuItem.Click
        DeleteRowsItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles AddMenuItem.Click
        Me.GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles SelectAllMenuItem.Click
        Me.GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ClearSelectionMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub

    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles GridView.ShownEditor
        Try
            ' A column whose Tag holds an Integer gets a length limit on its text editor. Other
            ' columns keep the editor's default.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim te As RepositoryItemTextEdit = CType(CType(GridView.ActiveEditor, TextEdit).Properties, RepositoryItemTextEdit)
                ' The sign is dropped, so a Tag of -30 and a Tag of 30 both give MaxLength 30.
                te.MaxLength = System.Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles AddRowItem.ItemClick

        GridView.AddNewRow()
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles Me.KeyDown
        ' Each key is checked separately: F5 adds a row, F6 saves, and F7 deletes after
        ' confirmation.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteRowsItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
#End Region

End Class
