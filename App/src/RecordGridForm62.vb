' Shows one database table in an editable DevExpress grid and lets the user add, edit, delete and
' save its rows. Form_Load checks the user's permission, reads the table schema into sys, records
' column layout values, builds the query and loads the data. After that it sets up the find panel,
' auto-filter row and column widths. ModifiedRows is shared by LoadData, SaveData, the delete
' handlers and the closing prompt, and records which rows need saving. When the form closes, any
' LookUpEdit or repository passed to the constructor is refreshed, so the caller's lists pick up
' the edits.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Class RecordGridForm62

    ''' <summary>
    ''' Schema of Tb, filled in Form_Load. Every later layout, save and validation call relies on
    ''' it.
    ''' </summary>
    Private sys As ProcessingState.ColumnLists
    Private FormCaption As String
    Private ColNames As New List(Of String)
    ''' <summary>
    ''' Name of the table this form edits. It feeds the schema lookup and Parent_Key.
    ''' </summary>
    Private Tb As String = CallerVerifier.GetString2(-1144284583)
    Private Parent_Key As String
    Private Child_Key As String
    Private Child_Param_Name As String
    Private MysqlAlterTable As String

#Region "HideColumns"
    Private ShowHideColumns As New List(Of String)
    Private ShowHideColumnsToSys As New List(Of String)


#End Region
    ''' <summary>
    ''' Keys of rows edited since the last load. LoadData clears it because entries for a replaced
    ''' data source no longer apply.
    ''' </summary>
    Private ModifiedRows As New List(Of String)
    Private valueTypes As New List(Of String)
    Private ColNullability As New List(Of String)

    Private xarunname As String
    Private openfromXarunid As String
    Private openfromYearid As String

    Private LookUpEditFromGridRelation As LookUpEdit
    Private repositoryItemLookUpEditSys As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Set when the permission check fails, so closing skips the unsaved-changes prompt for a form
    ''' that never loaded.
    ''' </summary>
    Private _sqlerror As Boolean = False

    Public Sub New(
                  Optional ByVal _fcaption As String = "Kodikos", Optional ByVal _ftext As String = "",
                  Optional ByVal _openfromId As String = "-1", Optional ByVal _Print As Boolean = True,
                  Optional ByVal _ReportButtonVisible As Boolean = True, Optional ByVal _RefreshButtonVisible As Boolean = True,
                  Optional ByVal _LookUpEditFromGridRelation As LookUpEdit = Nothing, Optional ByVal _repositoryItemLookUpEditSys As RepositoryItemLookUpEdit = Nothing)
        ' This call is required by the designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        FormCaption = _fcaption
        ' An empty _ftext keeps the designer's caption. _openfromId "-1" means no row is focused
        ' after loading.
        If _ftext.Length > 0 Then Me.Text = _ftext
        Me.LookUpEditFromGridRelation = _LookUpEditFromGridRelation
        Me.repositoryItemLookUpEditSys = _repositoryItemLookUpEditSys
        openfromYearid = _openfromId
        ' _Print controls whether the find-panel toggle is shown, and _ReportButtonVisible
        ' controls the auto-filter toggle.
        If _Print = True Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If _ReportButtonVisible = True Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The lookup editors are refreshed after the grid is gone, so the caller's dropdown shows
        ' codes added or deleted here.
        FormLauncher.SaveFormBounds(Me)
        If Not LookUpEditFromGridRelation Is Nothing Then GridHelper.RefreshLookUpValue(LookUpEditFromGridRelation)
        If Not repositoryItemLookUpEditSys Is Nothing Then GridHelper.InitLookUpRepository(repositoryItemLookUpEditSys)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If _sqlerror Then Return
            ' Yes commits the open editor and row, then saves without reloading because the form
            ' is about to close. If the row fails validation, closing is cancelled so the user can
            ' fix it. No closes and drops the edits, and Cancel keeps the form open. Any exception
            ' is swallowed, so closing then goes ahead.
            If (GridHelper.HasPendingChangesOrDeletions(Me.GridView, ModifiedRows) = True) Then
                Dim msgresult As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Υπάρχουν αλλαγές οι οποίες δεν αποθηκεύτηκαν. Επιθυμείτε να αποθηκευτούν πριν το κλείσιμο;"), TranslationModule.Translate("Αποθήκευση"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If msgresult = DialogResult.Yes Then
                    Me.GridView.CloseEditor()
                    If (Me.GridView.UpdateCurrentRow() = True) Then
                        SaveData(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf msgresult = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called directly from Form_Load rather than through an event. It sets fixed widths and bold
    ''' headers; a missing column throws and leaves the rest unchanged.
    ''' </summary>
    Private Sub Form_BeforePrint(sender As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144124964)).Width = 50
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144738396)).Width = 190
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144117404)).Width = 100
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144117424)).Width = 100
            Me.GridView.Columns.Item(CallerVerifier.GetString2(-1144822420)).Width = 100
            GridHelper.MakeColumnHeaderBold(Me.GridView, CallerVerifier.GetString2(-1144124964))
            GridHelper.MakeColumnHeaderBold(Me.GridView, CallerVerifier.GetString2(-1144738396))
        Catch
        End Try
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The feature check uses id 213, and the same number is shown in the denial message.
            If Not MainMenuHelper.IsFeatureAllowed(213, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Δεν έχετε τα δικαιώματα για την ανάκληση της συγκεκριμένης λειτουργίας.") & 213 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _sqlerror = True
                Me.Close()
            End If
            ' Falls back to a 690 by 400 size when no saved bounds exist.
            FormLauncher.RestoreFormBounds(Me, 690, 400)
            sys = DataAccess2.GetTableSchema(Tb)
            ' Fields being Nothing means the schema read failed, and nothing after this can work
            ' without it.
            If sys.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Άγνωστο σφάλμα κατά την προώθηση του προγράμματος. Επικοινωνήστε με τον διαχειριστή"), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' These layout values are stored in sys before ApplyColumnLayout runs, so they take
            ' effect when the columns are built.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), sys)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144738396), CallerVerifier.GetString2(-1144822403), sys)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117404), CallerVerifier.GetString2(-1144118336), sys)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117424), CallerVerifier.GetString2(-1144328533), sys)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144822420), CallerVerifier.GetString2(-1144822486), sys)

            Parent_Key = CallerVerifier.GetString2(-1144822505) & Tb
            Child_Param_Name = String.Empty
            Child_Key = CallerVerifier.GetString2(-1144124964)
            ' The child key column is also the one numbered in InitNewRow and checked as required
            ' in ValidateRow.
            MysqlAlterTable = DataAccess.JoinNonEmpty(Parent_Key, Child_Param_Name, Child_Key)
            LoadData()
            GridHelper.ApplyColumnLayout(Me.GridView, sys, Me.ColNames)

            ' These lists are created after ApplyColumnLayout has run, with one blank entry per
            ' name in ColNames. SaveData passes ShowHideColumns on to the save helper.
            ShowHideColumns = DataAccess.CreateBlankStrings(ColNames.Count)
            ShowHideColumnsToSys = DataAccess.CreateBlankStrings(ColNames.Count)
            Me.GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers with Nothing makes the grid options match the toggles'
            ' starting checked states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Form_BeforePrint(Me.GridView)
            ' The grid is forced to initialize so that its rows exist before FocusRowByValue
            ' searches them.
            Me.DataGrid.ForceInitialize()

            If openfromYearid <> "-1" Then
                GridHelper.FocusRowByValue(Me.GridView, openfromYearid, FormCaption)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even after a load
            ' error.
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try


    End Sub

    Private Sub LoadData()
        Try
            ' The wait form is closed in Finally, so a failed query cannot leave it open. If
            ' FillDataTable throws, the old DataSource stays in place but ModifiedRows has already
            ' been emptied.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ModifiedRows.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(MysqlAlterTable, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim resulttt = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Είστε σίγουρος ότι θέλετε να διαγράψετε τις επιλεγμένες εγγραφές;"), TranslationModule.Translate("Διαγραφή εγγραφών"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resulttt = DialogResult.Yes Then
                ' The helper receives ModifiedRows, so it can keep its record of pending changes
                ' in step with the deleted rows.
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, ModifiedRows, FormCaption)
            End If
        Catch
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick, PrintPreviewItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are set together because AlwaysVisible alone would show
        ' a panel that is not allowed.
        If FindPanelItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick
        Me.GridView.CloseEditor()
        ' UpdateCurrentRow returns False when ValidateRow rejects the row, and in that case
        ' nothing is saved.
        If (Me.GridView.UpdateCurrentRow() = True) Then
            SaveData(True)
        End If
    End Sub

    Private Sub SaveData(ByVal RebindData As Boolean)
        Try
            ' PrintItem triggers saves, so it is disabled for the duration of the save to block a
            ' second save from starting. Finally re-enables it even if the save throws.
            PrintItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView, Tb, Parent_Key, FormCaption, sys, ColNames, ShowHideColumns, ModifiedRows, Nothing, Nothing, True) Then
                ' The data is reloaded only when the save helper reports success and the caller
                ' asked for it. A failed save leaves the user's edits in the grid.
                If RebindData Then LoadData()
            End If
        Catch
        Finally
            PrintItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's default error dialog. The column error set in ValidateRow
        ' marks the problem, and focus stays on the invalid row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The two key columns must be non-empty. The helper is given e, so it can mark the row
            ' invalid.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144738396), e, True)

            ' If the grid has no such column, this check is skipped and the row is judged only by
            ' the two checks above.
            Dim column As GridColumn = view.Columns(CallerVerifier.GetString2(-1144822420))

            If column Is Nothing Then
                Return
            End If

            ' And is not short-circuited, so both sides always run. A DBNull value gives an empty
            ' string from ToString, so its length is 0 and it fails. For example "AB" fails and
            ' "ABC" passes, and the column error is cleared.
            If (view.GetRowCellValue(e.RowHandle, column) IsNot DBNull.Value) And view.GetRowCellValue(e.RowHandle, column).ToString.Length = 3 Then
                view.SetColumnError(column, String.Empty)
            Else
                e.Valid = False
                view.SetColumnError(column, TranslationModule.Translate("Εισαγάγετε 3 χαρακτήρες στο πεδίο"))
            End If

        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same confirm-then-delete flow as DeleteItem. Only Yes deletes; No and Cancel do
            ' nothing.
            Dim resulttt = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Είστε σίγουρος ότι θέλετε να διαγράψετε τις επιλεγμένες εγγραφές;"), TranslationModule.Translate("Διαγραφή εγγραφών"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resulttt = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, ModifiedRows, FormCaption)
            End If
        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' Context-menu entries call the toolbar handlers with Nothing arguments, because those
        ' handlers ignore sender and e.
        PrintItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub PrintMenuItem_Click(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ReloadMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        Me.GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub

    Private Sub NewRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewRowItem.ItemClick
        Me.GridView.AddNewRow()
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' Runs only when the focused column's Tag holds an Integer and the active editor is a
            ' text box. Columns without such a Tag keep their default editor length.
            If TypeOf Me.GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim editorProperties As RepositoryItemTextEdit = CType(Me.GridView.ActiveEditor, TextEdit).Properties
                Dim focusedColumn As GridColumn = Me.GridView.FocusedColumn
                Dim arguments As Object() = New Object() {focusedColumn.Tag}
                Dim copyBack As Boolean() = New Boolean() {True}
                ' Calls, by late binding, the Math method whose name GetString2 returns, with the
                ' Tag as its argument. The result becomes MaxLength. copyBack lets a ByRef
                ' argument change be written back into Tag.
                Dim maxLength As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), arguments, Nothing, Nothing, copyBack)
                If copyBack(0) Then focusedColumn.Tag = arguments(0)
                editorProperties.MaxLength = CInt(maxLength)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            ' A new row gets the current column maximum plus one, left-padded with zeros to four
            ' characters. For example, 41 becomes "0042". Values longer than four digits are not
            ' cut: 12345 becomes "12346".
            Me.GridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144124964), (GridHelper.GetMaxColumnValue(Me.GridView, CallerVerifier.GetString2(-1144124964)) + 1).ToString().PadLeft(4, "0"c))
        Catch
        End Try
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and reloads, and F7 deletes after a confirmation, matching the
        ' toolbar commands.
        If e.KeyCode = Keys.F5 Then
            NewRowItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            PrintItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub


End Class
