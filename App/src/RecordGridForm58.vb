' Shows one database table in an editable grid: it loads the rows with a query built at load time
' and writes row edits and queued deletions back through GridHelper. Load checks a feature
' permission, reads the table schema, sets the column layout, then calls LoadData. UpdateItem
' (also F6 and the context menu) commits the current row and calls SaveData, which reloads on
' success. Rows removed with Delete, F7 or the delete menu are queued in lisGridDeleted and
' written only by a save. A successful save sets CrFcRefresh, so FormClosed refreshes the parent
' lookup control and repository passed to the constructor.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Class RecordGridForm58
    'Variabel Linked ke Parent Form
    Private CrCtlFilter As LookUpEdit
    'Database Classes
    Dim tbl As String = CallerVerifier.GetString2(-1144214960)
    ''' <summary>
    ''' Filled by GetTableSchema during Load; if its Fields are Nothing, Load shows an error and
    ''' closes the form.
    ''' </summary>
    Dim tblSetting As ProcessingState.ColumnLists = Nothing
    'Variabel Column
    Dim lisColHead As New List(Of String)
    Dim ColID As String
    ''' <summary>
    ''' Key column name, "Id" by default, used to focus the starting row, collect deletions, save
    ''' rows and build the query run on close.
    ''' </summary>
    Dim Txfilterrowref As String
    Dim SubFormCaption As String
    Dim ColDesc As String
    ''' <summary>
    ''' Value of the row to focus after loading; no row is focused when it equals the sentinel
    ''' string checked in Load.
    ''' </summary>
    Dim GridActive As String
    Dim CrSqTable As String
    Dim CrSqCommand As String
    Dim CrSqFilter As String
    Dim CrSqSort As String
    Dim lisGridEditable As New List(Of String)
    Dim col_null As New List(Of String)
    ''' <summary>
    ''' Deletions queued by CollectAndDeleteSelectedRows, passed to SaveModifiedGridRows, checked
    ''' when closing and cleared by every successful LoadData.
    ''' </summary>
    Dim lisGridDeleted As New List(Of String)
    Private lisGridFilterChanged As New List(Of String)
    Private DeletedIDS As New List(Of String)
    Private CrLueRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Data row count taken right after the first load; a larger count on close means rows were
    ''' added.
    ''' </summary>
    Dim _oldRowCount As Integer = 0
    ''' <summary>
    ''' Set only after a successful save; FormClosed reads it to decide whether the parent controls
    ''' are refreshed.
    ''' </summary>
    Private CrFcRefresh As Boolean = False
    Private _deletedList As New List(Of String)
    ''' <summary>
    ''' Set only when the feature check fails, so FormClosing returns before it checks for unsaved
    ''' changes.
    ''' </summary>
    Private _needsave As Boolean = False

    ''' <summary>
    ''' UKdDetail and URepoDetail are the parent's controls refreshed on close; _QueryCon1 and
    ''' _QueryCon2 decide whether the find panel and auto-filter bar items are shown.
    ''' </summary>
    Public Sub New(Optional NmFCFilter As String = "Id", Optional NamaForm As String = "", Optional CaptionForm As String = "", Optional BarCodeID As String = "-1", Optional _QueryCon1 As Boolean = True, Optional _QueryCon2 As Boolean = True, Optional _QueryCon3 As Boolean = True, Optional UKdDetail As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional URepoDetail As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        ' This call is required by the Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Txfilterrowref = NmFCFilter
        ' An empty NamaForm keeps the designer caption.
        If NamaForm.Length > 0 Then Me.Text = NamaForm
        CrCtlFilter = UKdDetail
        CrLueRepository = URepoDetail

        GridActive = BarCodeID
        SubFormCaption = CaptionForm

        If _QueryCon1 Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If _QueryCon2 Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordGridForm58_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved on every close, whether or not anything was saved.
        FormLauncher.SaveFormBounds(Me)

        If CrFcRefresh Then
            If Not CrCtlFilter Is Nothing Then

                GridHelper.RefreshLookUpValue(CrCtlFilter)

                ' Both conditions are evaluated because And does not short-circuit. Example: the
                ' grid loaded with 5 rows and closes with 6, and the parent lookup value fails
                ' validation, so the lookup gets the integer returned by the scalar query built
                ' from Txfilterrowref and tbl.
                If Not GridHelper.ValidateLookUpEdit(CrCtlFilter, String.Empty, False, False) And RecordView.DataRowCount > _oldRowCount Then
                    CrCtlFilter.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & Txfilterrowref & CallerVerifier.GetString2(-1144201438) & tbl)
                End If

            End If
            ' The repository is reinitialized even when no lookup control was passed in.
            If Not CrLueRepository Is Nothing Then GridHelper.InitLookUpRepository(CrLueRepository)
        End If


    End Sub
    Private Sub RecordGridForm58_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception is swallowed, so the form goes on closing.
        Try
            If _needsave Then
                Exit Sub
            End If

            If GridHelper.HasPendingChangesOrDeletions(Me.RecordView, lisGridDeleted) Then
                ' The default button is No. Choosing No matches no case below, so the form closes
                ' and the pending edits and deletions are discarded.
                Dim queryB As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case queryB
                    Case MsgBoxResult.Yes
                        RecordView.CloseEditor()
                        ' If the current row fails validation, nothing is saved and the form
                        ' stays open.
                        If RecordView.UpdateCurrentRow Then
                            ' SaveData(False) does not reload, so pending changes are checked
                            ' again and the close is cancelled if the save left any behind.
                            SaveData(False)
                            If GridHelper.HasPendingChangesOrDeletions(Me.RecordView, lisGridDeleted) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case MsgBoxResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch
        End Try

    End Sub
    Private Sub SetColumnWidths(view As GridView)
        ' Any missing column throws and skips the assignments after it.
        Try
            RecordView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 100
            RecordView.Columns(CallerVerifier.GetString2(-1144102463)).Width = 240
            RecordView.Columns(CallerVerifier.GetString2(-1144181346)).Width = 80
        Catch : End Try
    End Sub
    Private Sub RecordGridForm58_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Permission id 162 is checked before anything is loaded; on failure the splash screen
            ' is closed first so the message box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(162, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 162 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _needsave = True
                Me.Close()
                Exit Sub
            End If

            FormLauncher.RestoreFormBounds(Me, 560, 700)
            ' The schema must be read before the SetColumnLayoutValue calls below, which write
            ' into tblSetting.
            tblSetting = DataAccess2.GetTableSchema(tbl)
            If tblSetting.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), tblSetting)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144102463), CallerVerifier.GetString2(-1144105735), tblSetting)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144181346), CallerVerifier.GetString2(-1144335767), tblSetting)

            CrSqTable = CallerVerifier.GetString2(-1144908918) & tbl
            CrSqFilter = String.Empty
            CrSqSort = CallerVerifier.GetString2(-1144101327)
            ' The filter part is empty, so only the table and sort parts make up the command used
            ' by every LoadData.
            CrSqCommand = DataAccess.JoinNonEmpty(CrSqTable, CrSqFilter, CrSqSort)

            LoadData()

            ' Taken before any editing so FormClosed can tell whether rows were added.
            _oldRowCount = Me.RecordView.DataRowCount

            GridHelper.ApplyColumnLayout(RecordView, tblSetting, lisColHead)

            ' One blank entry per column header, passed to SaveModifiedGridRows.
            lisGridEditable = DataAccess.CreateBlankStrings(lisColHead.Count)
            col_null = DataAccess.CreateBlankStrings(lisColHead.Count)

            RecordView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called directly to apply the bar items' starting checked state;
            ' neither handler reads its arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetColumnWidths(RecordView)

            ' Forces the grid to build its rows before FocusRowByValue searches them.
            RecordGrid.ForceInitialize()

            If GridActive <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(RecordView, GridActive, Txfilterrowref)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an early Exit Sub or Me.Close above, since Finally always executes.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try

    End Sub

    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Queued deletions are dropped on every successful reload. SaveItem only reloads, so
            ' unsaved edits and deletions are discarded.
            ' If the query fails, the previous data source stays in place and the error is shown.
            Dim table As DataTable = DataAccess2.FillDataTable(CrSqCommand, CallerVerifier.GetString2(-1144099859))
            ' Exiting here still runs Finally, so the splash closes and the queued deletions are
            ' kept.
            If table Is Nothing Then Exit Sub
            RecordGrid.DataSource = table
            lisGridDeleted.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes goes on; No, Cancel or closing the box leaves the selection untouched.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Rows leave the view and their keys are queued; nothing reaches the database until
            ' SaveData.
            GridHelper.CollectAndDeleteSelectedRows(RecordView, lisGridDeleted, Txfilterrowref)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Both the print and the preview items open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        RecordView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called with Nothing arguments from Load.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            RecordView.OptionsFind.AllowFindPanel = True
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()
        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()
        End If
    End Sub


    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub UpdateItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UpdateItem.ItemClick
        'Save this Data
        Me.RecordView.CloseEditor()
        If Me.RecordView.UpdateCurrentRow Then
            SaveData(True)
        End If
    End Sub
    Private Sub SaveData(pRefreshForm As Boolean)
        Try
            ' Disabled while saving so the button cannot start a second save; Finally enables it
            ' again, even after an error.
            UpdateItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.RecordView, tbl, CrSqTable, Txfilterrowref, tblSetting, lisColHead, lisGridEditable, lisGridDeleted, Nothing, Nothing, False) Then
                CrFcRefresh = True
                ' On success the reload also clears lisGridDeleted; with pRefreshForm False the
                ' grid keeps its current rows.
                If pRefreshForm Then LoadData()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UpdateItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordView_CellValueChanged(ByVal sender As System.Object, ByVal e As CellValueChangedEventArgs) Handles RecordView.CellValueChanged
    End Sub
    Private Sub RecordView_InvalidRowException(ByVal sender As System.Object, ByVal e As InvalidRowExceptionEventArgs) Handles RecordView.InvalidRowException
        ' NoAction shows no built-in error dialog; the row stays invalid, so the user must correct
        ' or cancel it before leaving it.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub RecordView_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles RecordView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Each call checks one required column on the row being validated; both columns must
            ' be filled.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144102463), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)

        Catch : End Try
    End Sub

    Private Sub RecordGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        ' Same confirmation and queuing as DeleteItem_ItemClick.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(RecordView, lisGridDeleted, Txfilterrowref)
        End If
    End Sub
    Private Sub UpdateMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateMenuItem.Click
        UpdateItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        RecordView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.RecordView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.RecordView.ClearSelection()
    End Sub

    Private Sub RecordGridForm58_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F6 saves and F7 deletes through the same handlers as the bar items.
        If e.KeyCode = Keys.F6 Then
            UpdateItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub RecordView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordView.DoubleClick
        ' Only a row whose key cell is not DBNull opens the record view, and the key is passed as
        ' an integer.
        If RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(CallerVerifier.GetString2(-1144101327)))), RecordGrid, String.Empty, Nothing, False, Nothing, RecordView, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
        End If
    End Sub

    Private Sub RecordInfoMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordInfoMenuItem.Click
        ' Reuses the double-click handler, so it acts on the focused row.
        RecordView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub RecordView_ShownEditor(sender As Object, e As EventArgs) Handles RecordView.ShownEditor
        Try
            ' Only columns whose Tag holds an Integer and whose active editor is a TextEdit get a
            ' length limit.
            If TypeOf Me.RecordView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.RecordView.ActiveEditor Is TextEdit Then
                Dim editorProperties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(Me.RecordView.ActiveEditor, TextEdit).Properties
                Dim column As GridColumn = Me.RecordView.FocusedColumn
                Dim args As Object() = New Object() {column.Tag}
                Dim copyBack As Boolean() = New Boolean() {True}
                ' Late-bound shared call on System.Math with the Tag as its single argument;
                ' copyBack lets a ByRef parameter write back into column.Tag.
                Dim maxLength As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), args, Nothing, Nothing, copyBack)
                If copyBack(0) Then column.Tag = args(0)
                ' The call's result becomes the editor's MaxLength, so typing stops at that many
                ' characters.
                editorProperties.MaxLength = CInt(maxLength)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' For each selected row, a cell in the target column whose text is exactly 10 characters long
    ''' gets a fixed string prefix; cells of 9 or 11 characters are left unchanged. The changes stay
    ''' in the grid until saved.
    ''' </summary>
    Private Sub Perbaiki10Angka()
        Dim HARGAXX As GridColumn
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            HARGAXX = RecordView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144181346))

            ' BeginUpdate holds repainting while cells change; EndUpdate sits in Finally so the
            ' grid is always released, even if the loop throws.
            RecordGrid.BeginUpdate()

            For Each i As Integer In RecordView.GetSelectedRows
                If RecordView.GetRowCellValue(i, HARGAXX).ToString.Length = 10 Then
                    RecordView.SetRowCellValue(i, HARGAXX, CallerVerifier.GetString2(-1144034006) & RecordView.GetRowCellValue(i, HARGAXX).ToString)
                End If

            Next
        Catch
        Finally
            RecordGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub FixNumbersMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FixNumbersMenuItem.Click
        ' The menu item only starts the routine; nothing is saved until UpdateItem is used.
        Perbaiki10Angka()
    End Sub
End Class
