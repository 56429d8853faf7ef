' Maintains a single table as an editable grid, with its columns CodeUnique, Name, Description and
' Color. Form_Load reads the schema and builds the query, and LoadData fills the grid. Edits and
' queued deletions are written by SaveRecord, which runs from the Apply button, the menu, F6 or
' the close prompt. The Color text column is hidden and edited through an unbound color-picker
' column. After any successful save, closing the form refreshes the lookup editor that opened it,
' if one was passed in.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryGridForm2
    Dim targetLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Dim tableName As String = StrDup(7, "a"c)

    ''' <summary>
    ''' Column schema from GetTableSchema in Form_Load. It is passed to the layout and save helpers,
    ''' and Nothing in its Fields means the table was not found.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    Dim fieldNames As List(Of String) = New List(Of String)
    Dim spareText1 As String
    Dim keyField As String
    Dim spareText2 As String
    Dim rowToFocus As String
    Dim selectSql As String
    Dim querySql As String
    Dim whereClause As String
    Dim orderField As String
    ''' <summary>
    ''' Sized to fieldNames.Count in Form_Load and passed to SaveModifiedGridRows on each save.
    ''' </summary>
    Dim originalValues As List(Of String) = New List(Of String)
    Dim currentValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key values of rows removed through DeleteItem. They count as pending changes at close, are
    ''' passed to the save, and are cleared by each successful LoadData.
    ''' </summary>
    Dim deletedKeys As List(Of String) = New List(Of String)
    Dim spareList1 As List(Of String) = New List(Of String)
    Dim spareList2 As List(Of String) = New List(Of String)
    Dim targetRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load. FormClosed compares the final count with it to see
    ''' whether rows were added.
    ''' </summary>
    Dim initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success, and it is never reset. It decides
    ''' whether FormClosed refreshes the caller's lookup controls.
    ''' </summary>
    Dim dataSaved As Boolean = False
    ''' <summary>
    ''' Set when the license check closes the form during load, so FormClosing closes without
    ''' offering to save.
    ''' </summary>
    Dim skipClosePrompt As Boolean = False

    ''' <summary>
    ''' The default focusValue "-1" means no row is focused after loading. A non-empty title
    ''' replaces the form caption, and the two show flags only set whether the bar toggles are
    ''' visible.
    ''' </summary>
    Public Sub New(Optional ByVal keyFieldName As String = "SortId", _
                   Optional ByVal title As String = "", _
                   Optional ByVal focusValue As String = "-1", _
                   Optional ByVal showFindPanel As Boolean = True, _
                   Optional ByVal showAutoFilter As Boolean = True, _
                   Optional ByVal unusedFlag As Boolean = True, _
                   Optional ByVal lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, _
                   Optional ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        MyBase.New()
        Me.InitializeComponent()
        keyField = keyFieldName
        If title.Length > 0 Then Me.Text = title
        targetLookUpEdit = lookUpEdit
        targetRepositoryLookUp = repositoryLookUp
        rowToFocus = focusValue
        ' Only the bar items are shown or hidden here. Form_Load later calls their CheckedChanged
        ' handlers so the grid follows the items' checked state.
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs after FormClosing has allowed the close. The window bounds are stored on every close,
    ''' but the caller's lookup controls are refreshed only if something was saved.
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call FormLauncher.SaveFormBounds(Me)
        If dataSaved Then
            If Not targetLookUpEdit Is Nothing Then
                Call GridHelper.RefreshLookUpValue(targetLookUpEdit)
                ' Runs only when the lookup fails validation and the grid now holds more rows than
                ' at load. The editor is then given the integer returned by ExecuteScalarInt for
                ' the built string.
                If Not GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) And MainGridView.DataRowCount > initialRowCount Then _
                    targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(StrDup(7, "a"c) & keyField & " = " & tableName)
            End If
            If Not targetRepositoryLookUp Is Nothing Then Call GridHelper.InitLookUpRepository(targetRepositoryLookUp)
        End If
    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If skipClosePrompt Then Return
            ' The dialog's default button is Button2 (No), and No closes without saving. Yes
            ' commits the open editor and saves without reloading, and the close is cancelled if
            ' the current row fails validation. Cancel always keeps the form open, and any
            ' exception is swallowed, so the close goes ahead.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedKeys) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("¿Quiere guardar los cambios?"), _
                                                    TranslationModule.Translate("Guardar"), MessageBoxButtons.YesNoCancel, _
                                                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = vbYes Then
                    MainGridView.CloseEditor()
                    If MainGridView.UpdateCurrentRow Then SaveRecord(False) Else e.Cancel = True
                ElseIf answer = vbCancel Then
                    e.Cancel = True
                End If
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Each step uses a fixed column name, so a missing column throws at that step and the Catch
    ''' skips the remaining setup.
    ''' </summary>
    Private Sub SetupColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            MainGridView.Columns("CodeUnique").Width = 50 : MainGridView.Columns("CodeUnique").OptionsColumn.AllowEdit = False
            MainGridView.Columns("Name").Width = 100 : MainGridView.Columns("Description").Width = 100
            MainGridView.Columns("CodeUnique").AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns("CodeUnique").AppearanceCell.BackColor2 = Color.LightCyan
            ' The raw Color text stays hidden. Users see and edit it through the unbound picker
            ' added below, which is placed after every existing column.
            MainGridView.Columns("Color").Visible = False
            Dim unbound As DevExpress.XtraGrid.Columns.GridColumn = MainGridView.Columns.AddField("UnboundColor")
            unbound.VisibleIndex = (MainGridView.Columns.Count)
            unbound.UnboundType = DevExpress.Data.UnboundColumnType.Object
            Dim ri As New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
            ri.ShowCustomColors = False
            unbound.ColumnEdit = ri
        Catch : End Try
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                ' The check uses feature number 96, and the same number is appended to the
                ' message. Closing is requested, but the rest of Form_Load still runs.
                If Not MainMenuHelper.IsFeatureAllowed(96, "es") Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("¿Quieres realmente trabajar sin licencia?, el producto no es gratuito y tu licenca esta desativada.") & CStr(96) & vbCrLf & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("Licencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    skipClosePrompt = True
                    Me.Close()
                End If
                FormLauncher.RestoreFormBounds(Me, 690, 600)
                columnLists = DataAccess2.GetTableSchema(tableName)
                ' The form is not usable without a schema, so close is requested. The following
                ' layout calls may then throw into the outer Catch, which shows a timed alert.
                If columnLists.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate("No existe el almacenaje"), TranslationModule.Translate("Licencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
                GridHelper.SetColumnLayoutValue("Name", "Nombre", columnLists)
                GridHelper.SetColumnLayoutValue("Description", "Descripción", columnLists)
                GridHelper.SetColumnLayoutValue("Color", "Color propio", columnLists)
                GridHelper.SetColumnLayoutValue("CodeUnique", "Código único", columnLists)
                Me.selectSql = "SELECT * FROM " & tableName
                Me.whereClause = String.Empty
                Me.orderField = "CodeUnique"
                ' The query must be built before LoadData runs, and it is rebuilt only here, so
                ' every reload re-runs this same statement.
                Me.querySql = DataAccess.JoinNonEmpty(Me.selectSql, Me.whereClause, Me.orderField)
                Call Me.LoadData()
                Me.initialRowCount = Me.MainGridView.DataRowCount
                GridHelper.ApplyColumnLayout(Me.MainGridView, columnLists, Me.fieldNames)
                ' These lists are created after ApplyColumnLayout so their size matches the field
                ' list the layout step left in fieldNames.
                Me.originalValues = DataAccess.CreateBlankStrings(Me.fieldNames.Count)
                Me.currentValues = DataAccess.CreateBlankStrings(Me.fieldNames.Count)
                Me.MainGridView.OptionsView.ColumnAutoWidth = True
                FindPanelItem_CheckedChanged(Nothing, Nothing)
                AutoFilterItem_CheckedChanged(Nothing, Nothing)
                SetupColumns(Me.MainGridView)
                Me.DataGrid.ForceInitialize()
                ' Focuses the row whose keyField value equals the value the caller passed. This
                ' runs after ForceInitialize so the grid has rows to search.
                If rowToFocus <> "-1" Then GridHelper.FocusRowByValue(MainGridView, rowToFocus, keyField)
            Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000) : End Try
        Finally : TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The value is read from and written to the underlying DataView row by its list-source index,
    ''' not the grid row handle, so sorting and filtering do not shift it. On read, the stored color
    ''' name is parsed back to a color. On write, the picked color's Name is stored, so choosing
    ''' Color.Red stores "Red".
    ''' </summary>
    Private Sub MainGridView_CustomUnboundColumnData(ByVal sender As Object, _
              ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles MainGridView.CustomUnboundColumnData
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim rowView As DataView = TryCast(view.DataSource, DataView)
        If e.IsGetData Then
            e.Value = AppHelper.ParseColorName(rowView.Item(e.ListSourceRowIndex)("Color").ToString)
        Else : Dim drv As DataRowView = rowView.Item(e.ListSourceRowIndex)
            Dim pickedColor As Color = CType(e.Value, Color)
            drv("Color") = pickedColor.Name
        End If
    End Sub

    Private Sub LoadData()
        Try
            Try
                ' The wait form is closed in Finally, so it also closes on the early Return when
                ' the query fails.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' Pending deletions are dropped on every successful load, so reloading discards
                ' them. A failed query is reported by FillDataTable, and the previous data and
                ' pending deletions stay.
                Dim data As DataTable = DataAccess2.FillDataTable(Me.querySql, "Data")
                If data Is Nothing Then Return
                Me.DataGrid.DataSource = data
                Me.deletedKeys.Clear()
            Catch ex As System.Exception : End Try
        Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Call LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only an explicit Yes continues. No, Cancel and closing the dialog all leave the
            ' selection unchanged.
            If Not XtraMessageBox.Show(TranslationModule.Translate("¿Está seguro de borrar el registo?"), TranslationModule.Translate("Borrar registro"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Return
            ' Rows are only queued here, in deletedKeys by keyField. The database changes on the
            ' next SaveRecord, and a reload first drops the queue.
            GridHelper.CollectAndDeleteSelectedRows(Me.MainGridView, Me.deletedKeys, Me.keyField)
        Catch : End Try
    End Sub

    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            Me.MainGridView.OptionsFind.AllowFindPanel = True
            Me.MainGridView.OptionsFind.AlwaysVisible = True
            Me.MainGridView.ShowFindPanel()
        Else
            Me.MainGridView.OptionsFind.AllowFindPanel = False
            Me.MainGridView.OptionsFind.AlwaysVisible = False
            Me.MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub ApplyItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyItem.ItemClick
        MainGridView.CloseEditor()
        ' Commits the active cell editor and validates the row before saving. If ValidateRow
        ' rejects the row, nothing is saved.
        If MainGridView.UpdateCurrentRow() Then SaveRecord(True)
    End Sub

    Private Sub SaveRecord(ByVal reload As Boolean)
        Try
            Try
                ' Disabling Apply while saving blocks a second save from the button. Finally
                ' always enables it again, whether the save succeeds or fails.
                ApplyItem.Enabled = False
                If GridHelper.SaveModifiedGridRows(Me, MainGridView, tableName, selectSql, keyField, columnLists, fieldNames, originalValues, deletedKeys, Nothing, Nothing, True) Then
                    dataSaved = True
                    ' The close path passes reload False, because there is no point refreshing a
                    ' form that is closing.
                    If reload Then LoadData()
                End If
            Catch : End Try
        Finally : ApplyItem.Enabled = True
        End Try
    End Sub

    Private Sub MainGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainGridView.CellValueChanged

    End Sub

    Private Sub MainGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction keeps the grid from showing its own error dialog when ValidateRow rejects a
        ' row. The row stays focused and is not posted.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' All four visible fields are required. The Color check applies to the hidden text
            ' column that the unbound picker writes into.
            GridHelper.ValidateColumnNotEmpty(view, "CodeUnique", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Name", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Description", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Color", e, True)
        Catch : End Try
    End Sub

    Private Sub ApplyMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyMenuItem.Click
        ApplyItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.MainGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.MainGridView.AddNewRow()
    End Sub

    Private Sub MainGridView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainGridView.ShownEditor
        Try
            Dim editor As DevExpress.XtraEditors.TextEdit, textEditProp As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            ' A length limit applies only to columns whose Tag holds an Integer, and only to text
            ' editors. The sign is dropped, so a Tag of -40 or 40 both limit input to 40
            ' characters.
            If Not TypeOf (MainGridView.FocusedColumn.Tag) Is Integer Then Exit Sub
            If Not TypeOf (MainGridView.ActiveEditor) Is DevExpress.XtraEditors.TextEdit Then Exit Sub
            editor = CType(MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit)
            textEditProp = editor.Properties
            textEditProp.MaxLength = Math.Abs(MainGridView.FocusedColumn.Tag)
        Catch ex As Exception : GridHelper.ShowTimedAlert("Error al establecer máxima longitud: " & ex.Message.ToString, 10000) : End Try
    End Sub

    ''' <summary>
    ''' A new row gets the largest CodeUnique in the grid plus one. For codes 3, 7 and 5 it gets 8,
    ''' and in an empty grid it gets 1. Only rows in the view are scanned, so rows hidden by a
    ''' filter are not counted. If a cell value cannot be compared, the exception is swallowed and
    ''' the new row gets no code.
    ''' </summary>
    Private Sub MainGridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainGridView.InitNewRow
        Try
            Dim lastId As Integer = 0
            For i As Integer = 0 To MainGridView.DataRowCount - 1
                If MainGridView.GetRowCellValue(i, "CodeUnique") > lastId Then _
                    lastId = MainGridView.GetRowCellValue(i, "CodeUnique")
            Next
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("CodeUnique"), lastId + 1)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' F5, F6 and F7 run the same handlers as the Add, Apply and Delete bar buttons, so they also
    ''' show the same confirmation and validation.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = System.Windows.Forms.Keys.F6 Then ApplyItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = System.Windows.Forms.Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

End Class
