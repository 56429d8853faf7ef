' Provides a grid editor for the rows of one calculation process, the child rows filtered by the
' parent value passed to the constructor. Load fetches the column schema, builds the select
' statement, binds the data and only then configures columns, because the column setup looks
' columns up by field name. Edits to certain cells recompute two derived columns, and ValidateRow
' requires a set of columns to be non-empty. Deletions are collected in deletedKeys and written
' together with edits by SaveChanges. Closing with pending work asks whether to save first, and a
' parent lookup, when given, is refreshed after the form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm12


    ''' <summary>
    ''' Lookup that opened this editor, or Nothing; FormClosed refreshes it so it shows rows added
    ''' or changed here.
    ''' </summary>
    Private sourceLookUp As LookUpEdit

    ''' <summary>
    ''' Only a non-empty title replaces the designer caption. showFindPanel and showAutoFilter set
    ''' whether the find-panel and auto-filter toolbar items appear at all, not whether they start
    ''' checked.
    ''' </summary>
    Public Sub New(ByVal operationCode As String, Optional ByVal keyName As String = "Id", Optional ByVal title As String = "", Optional ByVal parentValue As String = "", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal extraOption As Boolean = True, Optional ByVal parentLookUp As LookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        operationId = operationCode
        keyFieldName = keyName
        If title.Length > 0 Then Me.Text = title
        sourceLookUp = parentLookUp
        parentId = parentValue

        If showFindPanel Then Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showAutoFilter Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never


    End Sub

    Private operationId As String
    ''' <summary>
    ''' Replaced in Load by the schema fetched for operationId; a Nothing Fields list there aborts
    ''' loading.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sizes blankValues and secondBlankValues.
    ''' </summary>
    Private columnNames As New List(Of String)
    Private queryText As String
    Private keyFieldName As String
    Private parentId As String
    Private filterText As String
    Private focusRowValue As String
    Private selectSql As String
    Private loadSql As String
    Private whereSql As String
    Private keyColumn As String
    Private blankValues As New List(Of String)
    Private secondBlankValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid but not yet deleted in the database; LoadData clears it, so
    ''' a reload drops deletions that were never saved.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    ''' <summary>
    ''' Parallel to defaultValues by index: Load pairs "masrofAy" with parentId, and both lists go
    ''' to SaveModifiedGridRows.
    ''' </summary>
    Private defaultFields As New List(Of String)
    Private defaultValues As New List(Of String)
    Private findFilterText As String
    Private firstTotal As Decimal
    Private secondTotal As Decimal
    Private stateFlag As Boolean = False

    Private itemLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private numberEdit As RepositoryItemTextEdit

    Private Sub LookUp_CloseUp(sender As Object, e As CloseUpEventArgs)

        ' Keeps the find-panel text of the lookup's popup view when it closes; DirectCast throws
        ' InvalidCastException if the sender is not a SearchLookUpEdit.
        Me.findFilterText = DirectCast(DirectCast(sender, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).FindFilterText


    End Sub

    Private Sub RecordEditorForm12_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved before the parent lookup is refreshed.
        FormLauncher.SaveFormBounds(Me)

        If Me.sourceLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(Me.sourceLookUp)
    End Sub

#Region "الحدث فورم كلوسينج"
    Private Sub RecordEditorForm12_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Pending work covers both modified grid rows and keys waiting in deletedKeys.
            If GridHelper.HasPendingChangesOrDeletions(GridView, Me.deletedKeys) Then
                Dim answer As Integer

                ' Button2 makes No the default, so pressing Enter closes without saving.
                answer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("هناك معلومات لم يتم حفظها"), TranslationModule.Translate("أتريد الحفظ قبل الخروج ؟"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If answer = Windows.Forms.DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' CloseEditor first commits the value still in an open cell editor; if
                    ' UpdateCurrentRow fails validation, the close is cancelled so that row is not
                    ' lost. SaveChanges(False) skips the reload because the form is closing.
                    If GridView.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                    ' Checked again after saving, so a save that leaves work behind keeps the form
                    ' open.
                    If GridHelper.HasPendingChangesOrDeletions(GridView, Me.deletedKeys) Then e.Cancel = True

                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub BindItemLookUp()
        Try
            ' The Tag string is the key handed to the binding helper on the next line.
            itemLookUp.Tag = "k_" & DataAccess.FormatLabelText("Id", String.Empty, False) & ""

            GridHelper.BindRepositoryLookUpFromFile(itemLookUp, CStr(itemLookUp.Tag), "calculator_item_id", "itemRecord", String.Empty, False, 14)
            ' The repository item is registered with the grid before a column uses it.
            Grid.RepositoryItems.Add(itemLookUp)

            GridView.Columns.Item("itemRecord").ColumnEdit = itemLookUp
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try


            ' All columns here are looked up by field name, so this must run after LoadData has
            ' bound the table; any missing name throws and the catch skips every remaining step.
            GridView.Columns.Item("calculator_item_id").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            GridView.Columns.Item("calculator_item_id").Visible = False
            GridView.Columns.Item("masrofAy").Visible = False
            ' ColumnAutoWidth is turned on in Load, so the grid stretches these widths to fit the
            ' view.
            GridView.Columns.Item("itemRecord").Width = 110
            GridView.Columns.Item("circleMobda2").Width = 80
            GridView.Columns.Item("circleMobda3").Width = 70
            GridView.Columns.Item("circleMobda4").Width = 70
            GridView.Columns.Item("circleMobda5").Width = 70
            GridView.Columns.Item("arzO").Width = 70
            GridView.Columns.Item("arzY").Width = 80
            GridView.Columns.Item("arzX").Width = 70
            GridView.Columns.Item("arzF").Width = 80
            GridView.Columns.Item("coloumOneAtarb").Width = 80
            GridView.Columns.Item("column13").Width = 110
            GridView.Columns.Item("byanKasht").Width = 80

            GridHelper.FormatNumericColumnDecimals(GridView, "circleMobda2", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "circleMobda3", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "circleMobda4", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "circleMobda5", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "arzO", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "arzY", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "arzX", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "arzF", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "coloumOneAtarb", 2)

            ' One editor instance serves all nine numeric columns, so a change to its properties
            ' affects all of them.
            numberEdit = GridHelper.CreatePrecisionTextEdit(2, 2)

            GridView.Columns.Item("circleMobda2").ColumnEdit = numberEdit
            GridView.Columns.Item("circleMobda3").ColumnEdit = numberEdit
            GridView.Columns.Item("circleMobda4").ColumnEdit = numberEdit
            GridView.Columns.Item("circleMobda5").ColumnEdit = numberEdit
            GridView.Columns.Item("arzO").ColumnEdit = numberEdit
            GridView.Columns.Item("arzY").ColumnEdit = numberEdit
            GridView.Columns.Item("arzX").ColumnEdit = numberEdit
            GridView.Columns.Item("arzF").ColumnEdit = numberEdit
            GridView.Columns.Item("coloumOneAtarb").ColumnEdit = numberEdit

        Catch ex As Exception

        End Try

    End Sub

    Private Sub RecordEditorForm12_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try

            ' Restores the saved bounds first so the form has its size before the grid loads.
            FormLauncher.RestoreFormBounds(Me, 950, 400)

            columnLists = DataAccess2.GetTableSchema(operationId)
            ' Without schema fields the form cannot build columns; the early Exit Sub still runs
            ' the Finally block, so translation runs even then.
            If columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("القاعدة الخاصة بالتقرير لا تحتوي على الاستعلام  OP14000- "), TranslationModule.Translate("خطأ "), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If


            GridHelper.SetColumnLayoutValue("masrofAy", "جدول الاصناف", columnLists)
            GridHelper.SetColumnLayoutValue("itemRecord", "itemRecord", columnLists)
            GridHelper.SetColumnLayoutValue("circleMobda2", "notes", columnLists)
            GridHelper.SetColumnLayoutValue("circleMobda3", "masrofAy", columnLists)
            GridHelper.SetColumnLayoutValue("byanKasht", "ملاحظات عن العملية", columnLists)
            GridHelper.SetColumnLayoutValue("circleMobda4", "pase_num", columnLists)
            GridHelper.SetColumnLayoutValue("circleMobda5", "byanKasht", columnLists)
            GridHelper.SetColumnLayoutValue("arzO", "Width", columnLists)
            GridHelper.SetColumnLayoutValue("arzY", "Length", columnLists)
            GridHelper.SetColumnLayoutValue("arzX", "SquareMeter", columnLists)
            GridHelper.SetColumnLayoutValue("arzF", "TotalAreaInSquareMeter", columnLists)
            GridHelper.SetColumnLayoutValue("coloumOneAtarb", "Price01", columnLists)
            GridHelper.SetColumnLayoutValue("column13", "column13", columnLists)

            ' Only defaultFields is cleared here; defaultValues gets parentId appended.
            defaultFields.Clear()
            defaultFields.Add("masrofAy")
            defaultValues.Add(parentId)
            Me.GridView.OptionsView.ColumnAutoWidth = True


            ' operationId and parentId are joined into the statement as plain text.
            Me.selectSql = "Select * FROM Calculation_Item_GetPermitted_View WHERE Operation_id =  " & operationId
            ' The trailing " AND " is left for JoinNonEmpty, which combines this fragment with
            ' selectSql and keyColumn to make loadSql.
            Me.whereSql = "calculator_process_id = " & parentId.ToString & " AND "
            Me.keyColumn = "calculator_item_id"

            Me.loadSql = DataAccess.JoinNonEmpty(selectSql, whereSql, keyColumn)

            ' Data must be bound before the column layout, lookup and widths below, because those
            ' steps find columns by field name.
            LoadData()


            GridHelper.ApplyColumnLayout(GridView, columnLists, columnNames)

            ' Sized after ApplyColumnLayout so there is one blank string per laid-out column.
            blankValues = DataAccess.CreateBlankStrings(columnNames.Count)
            secondBlankValues = DataAccess.CreateBlankStrings(columnNames.Count)

            Me.GridView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing to apply the toolbar items' current checked state to the view
            ' without a click.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)

            BindItemLookUp()

            ConfigureColumns(GridView)

            ' The grid does not allow direct edits to arzO and circleMobda5, even though both feed
            ' CalculateRow.
            Me.GridView.Columns.Item("arzO").OptionsColumn.ReadOnly = True
            Me.GridView.Columns.Item("circleMobda5").OptionsColumn.ReadOnly = True

            ' ForceInitialize makes the grid build its rows now, so the focus call below can find
            ' the row by key.
            Me.Grid.ForceInitialize()
            If Me.focusRowValue <> "" Then
                GridHelper.FocusRowByValue(GridView, Me.focusRowValue, Me.keyFieldName)


            End If

        Catch ex As Exception
            ' Any failure in Load shows the message for 10000 ms instead of closing the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The wait form stays up for the query and is closed in Finally, even when the fill
            ' throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Me.deletedKeys.Clear()

            ' Replaces the whole data source, so unsaved grid edits are discarded with the old
            ' table.
            Grid.DataSource = DataAccess2.FillDataTable(Me.loadSql, "byanKasht")


        Catch ex As [Exception]
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Anything but Yes, including Cancel or closing the box, aborts the delete.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("هل أنت متأكد لمسح بنود الأصل المعتزم بيعه ؟"), TranslationModule.Translate("تأكيد"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            ' Rows leave the grid now, and their keys wait in deletedKeys until SaveChanges.
            GridHelper.CollectAndDeleteSelectedRows(GridView, Me.deletedKeys, Me.keyFieldName)
        Catch ex As [Exception]
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick

        Me.GridView.ShowPrintPreview()

    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Allowing the panel and keeping it always visible both go with ShowFindPanel; unchecking
        ' reverses all three.
        If Me.FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Commits the open cell editor so its value is part of the row being validated.
        GridView.CloseEditor()

        ' UpdateCurrentRow returns False when ValidateRow marks the row invalid, and then nothing
        ' is saved.
        If GridView.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            ' Disabled for the duration to block a second save while this one runs; Finally
            ' re-enables it on every path.
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, Me.operationId, Me.selectSql, Me.keyFieldName, Me.columnLists,
                      Me.columnNames, Me.blankValues, Me.deletedKeys, Me.defaultFields, Me.defaultValues, False) Then
                ' Only a save the helper reports as successful reloads, so a failed save keeps the
                ' user's edits on screen.
                If reload Then LoadData()


            End If

        Catch ex As Exception
        Finally
            Me.SaveItem.Enabled = True
        End Try


    End Sub


#Region "تغيير خصائص اعمدة جديدة وجديدة"
    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        ' Only edits to these four fields recompute. The two columns CalculateRow writes are not
        ' in this list, so its own SetRowCellValue calls do not trigger it again.
        If e.Column.FieldName = "arzO" Or e.Column.FieldName = "arzY" Or e.Column.FieldName = "arzX" Or e.Column.FieldName = "byanKasht" Then


            CalculateRow(e.RowHandle)


        End If
    End Sub

    ''' <summary>
    ''' Computes arzF = round(arzY × (circleMobda5 − arzO), 2) and coloumOneAtarb = round(arzF +
    ''' arzF × arzX / 100, 2). Example: circleMobda5 10, arzO 4, arzY 2.5 and arzX 10 give a
    ''' difference of 6, arzF 15.00 and coloumOneAtarb 15 + 1.5 = 16.50.
    ''' </summary>
    Private Sub CalculateRow(ByVal rowHandle As Integer)
        Try

            ' CDec throws on a DBNull cell, so the catch below leaves both results unchanged while
            ' any of the four inputs is empty.
            Dim firstValue = CDec(GridView.GetRowCellValue(rowHandle, GridView.Columns.ColumnByFieldName("circleMobda5")))
            Dim secondValue = CDec(GridView.GetRowCellValue(rowHandle, GridView.Columns.ColumnByFieldName("arzO")))

            Dim difference = (firstValue - secondValue)

            Dim rate = CDec(GridView.GetRowCellValue(rowHandle, GridView.Columns.ColumnByFieldName("arzY")))
            Dim percentage = CDec(GridView.GetRowCellValue(rowHandle, GridView.Columns.ColumnByFieldName("arzX")))

            Dim amount = Math.Round((rate * difference), 2)


            ' The percentage is applied to the already rounded amount, so the two roundings are
            ' separate steps.
            Dim total = Math.Round(amount + ((amount * percentage) / 100), 2)

            GridView.SetRowCellValue(rowHandle, GridView.Columns.Item("arzF"), amount)
            GridView.SetRowCellValue(rowHandle, GridView.Columns.Item("coloumOneAtarb"), total)

        Catch ex As Exception
        End Try


    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's built-in error dialog for an invalid row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow

        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Each call checks one column of the row being validated. masrofAy is listed in
            ' defaultFields, which is passed to SaveModifiedGridRows with parentId.
            GridHelper.ValidateColumnNotEmpty(view, "masrofAy", e, True)

            GridHelper.ValidateColumnNotEmpty(view, "itemRecord", e, True)


            GridHelper.ValidateColumnNotEmpty(view, "circleMobda5", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "arzO", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "arzY", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "arzX", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "arzF", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "coloumOneAtarb", e, True)


        Catch exception As Exception
        End Try
    End Sub

#End Region


    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown

        ' Same confirmation and delete path as DeleteItem_ItemClick, triggered from the grid with
        ' the Delete key.
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("هل أنت متأكد لمسح بنود الأصل المعتزم بيعه ؟"), TranslationModule.Translate("تأكيد"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.deletedKeys, Me.keyFieldName)
        End If
    End Sub

#Region "Right click menu"

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' Menu entries pass Nothing and reuse the toolbar handlers, so both routes behave the
        ' same.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        ' Adds a new row to the grid; it is written to the database only when the user saves.
        Me.GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub

#End Region

#Region "KeyDown Event"

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.GridView.AddNewRow()

    End Sub
    Private Sub RecordEditorForm12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, each through the same handler as its toolbar
        ' item.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub


#End Region

End Class
