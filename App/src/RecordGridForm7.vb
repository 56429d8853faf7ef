' Shows and edits the rows of one fixed table that belong to the record focused in the main grid
' of the RecordEditForm5 slot, then writes changes back through GridHelper. Load registers the
' form in ServiceRegistry, reads the table schema, sets column captions, builds and runs the query
' in PrepareQuery, and in its Finally block applies edit mode, counts, group captions, the group
' summary and translation. EditMode decides the filter suffix, which columns are read-only and
' whether in-use checks guard deletes and code edits, while IsGroupMode adds a grouping column and
' switches code generation from random digits to sequential codes. DeletedKeys and OldValues are
' shared by deletion, loading and saving, and closing is held back while changes are pending or
' the row count differs from TargetCount.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

''' <summary>
''' While loaded, the instance sits in the RecordGridForm7 slot of ServiceRegistry; Load sets it and
''' FormClosed clears it again.
''' </summary>
Public NotInheritable Class RecordGridForm7
    ''' <summary>
    ''' Lookup editor handed in by the caller. When the form closes it is refreshed through
    ''' GridHelper.RefreshLookUpValue, and Nothing skips that step.
    ''' </summary>
    Private LinkedLookUp As LookUpEdit
    ''' <summary>
    ''' One table name serves both the schema read in Load and the save in SaveChanges, so the grid
    ''' and the update always refer to the same table.
    ''' </summary>
    Private TableName As String = CallerVerifier.GetString2(-1142463860)
    ''' <summary>
    ''' Schema of TableName. Load writes caption values into it with SetColumnLayoutValue before
    ''' ApplyColumnLayout reads it, and if its Fields are Nothing the form closes at once.
    ''' </summary>
    Private ColumnInfo As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout during Load; its count sets the size of OldValues and
    ''' NewValues.
    ''' </summary>
    Private GridColumns As New List(Of String)
    ''' <summary>
    ''' Key column name given to the save and delete helpers; the constructor default is "Id".
    ''' </summary>
    Private KeyColumn As String
    Private DisplayColumns As String
    ''' <summary>
    ''' Select text without filter or ordering. SaveChanges passes it on to SaveModifiedGridRows as
    ''' well.
    ''' </summary>
    Private BaseQuery As String
    ''' <summary>
    ''' Full text run by LoadData: BaseQuery, WhereClause and OrderColumn joined by
    ''' DataAccess.JoinNonEmpty.
    ''' </summary>
    Private QueryText As String
    ''' <summary>
    ''' Empty when SelectedId is 0 or less; otherwise the id placed between a fixed prefix and a
    ''' suffix that depends on EditMode.
    ''' </summary>
    Private WhereClause As String
    Private OrderColumn As String
    ''' <summary>
    ''' Blank strings, one per grid column, created after the layout has been applied and handed to
    ''' the save helper.
    ''' </summary>
    Private OldValues As New List(Of String)
    Private NewValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid but not yet deleted in the database. The save helper
    ''' receives them, closing checks them, and a successful reload clears them.
    ''' </summary>
    Private DeletedKeys As New List(Of String)
    ''' <summary>
    ''' Parent id read in PrepareQuery. It filters the query and is written into every new row when
    ''' it is above 0.
    ''' </summary>
    Public SelectedId As Integer
    ''' <summary>
    ''' 0 gives a read-only view with the status bar hidden, -1 gives read-only columns with the
    ''' details window open, and any other value leaves the grid editable. Only 1 turns on the
    ''' in-use checks for deleting and for editing codes.
    ''' </summary>
    Public EditMode As Integer
    ''' <summary>
    ''' Comes from the constructor's Id argument. When above 0 it is written into new rows, and it
    ''' is the key of the day-count query in CellValueChanged.
    ''' </summary>
    Public DayOffset As Integer
    ''' <summary>
    ''' Number of rows expected. It is shown in the status bar, subtracted from the row count to
    ''' give the remaining count, and compared with the row count when the form closes.
    ''' </summary>
    Public TargetCount As Integer = 0
    ' The store and user RowEditorForm2 reads from this window for its transfer query; no piece sets them.
    Public StoreId As Integer
    Public UserId As Integer
    ''' <summary>
    ''' Group mode: adds a grouping column that must be filled, changes captions and the code
    ''' generation in ImportItem_ItemClick, and turns off Enter-to-add in the value editor.
    ''' </summary>
    Private IsGroupMode As Boolean


    ''' <summary>
    ''' Tybe becomes EditMode, Id becomes DayOffset, MaxCol becomes TargetCount and UserName becomes
    ''' IsGroupMode. UniqColumn, FormTitle, Tutorials and DispColu are stored as they are given.
    ''' </summary>
    Public Sub New(Optional ByVal UniqColumn As String = "Id", Optional ByVal FormTitle As String = "", Optional ByVal DispColu As String = "-1", Optional ByVal Tybe As Integer = 0, Optional ByVal Id As Integer = 0, Optional ByVal MaxCol As Integer = 0, Optional ByVal BtnAddRow As Boolean = True, Optional ByVal BtnCopyRow As Boolean = True, Optional ByVal BtnDelRow As Boolean = True, Optional ByVal Tutorials As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal UserName As Boolean = False)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        KeyColumn = UniqColumn
        EditMode = Tybe
        DayOffset = Id
        TargetCount = MaxCol
        IsGroupMode = UserName
        ' An empty title keeps the caption set by the designer.
        If FormTitle.Length > 0 Then Me.Text = FormTitle
        LinkedLookUp = Tutorials
        DisplayColumns = DispColu
        ' BtnAddRow shows or hides FindItem and BtnCopyRow does the same for AutoFilterItem. The
        ' checked state of each item is applied to the grid later, in Load.
        If BtnAddRow Then Me.FindItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.FindItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If BtnCopyRow Then Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' The registry slot is cleared first, so code that reaches this form through ServiceRegistry
    ''' stops finding it. The window bounds are then saved for RestoreFormBounds to use next time.
    ''' </summary>
    Private Sub RecordGridForm7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetRecordGridForm7(Nothing)
        FormLauncher.SaveFormBounds(Me)
        If LinkedLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(LinkedLookUp)
    End Sub

    ''' <summary>
    ''' Yes commits the open editor and saves without reloading, and No closes while discarding
    ''' changes. Cancel keeps the form open. Any exception is swallowed, so the close then goes
    ''' ahead.
    ''' </summary>
    Private Sub RecordGridForm7_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(RecordsView, DeletedKeys) Then
                Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    RecordsView.CloseEditor()
                    ' UpdateCurrentRow fails when ValidateRow rejects the current row. The close
                    ' is then cancelled and nothing is saved.
                    If RecordsView.UpdateCurrentRow() Then
                        SaveChanges(False)
                        ' If the save helper left changes or deletions pending, the form stays
                        ' open rather than lose them.
                        If GridHelper.HasPendingChangesOrDeletions(RecordsView, DeletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
            ' This check runs whatever the answer above was. For example, with TargetCount 10 and
            ' 8 rows the message is shown and the close is cancelled. With 0 rows the form closes
            ' whatever TargetCount is.
            If Not (TargetCount = RecordsView.DataRowCount) And RecordsView.DataRowCount > 0 Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142515251)), TargetCount), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the key, parent and helper columns and sets fixed widths. Each column is looked up by
    ''' name, so a missing column throws and the columns after it in this list keep their defaults;
    ''' the alert shows the message. The grouping column stays visible at width 100 only in group
    ''' mode.
    ''' </summary>
    Private Sub ConfigureColumns(ByVal view As GridView)
        Try
            RecordsView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1144312971)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1144212385)).Visible = False
            If IsGroupMode Then RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).Width = 100 Else RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1144309576)).Width = 120
            RecordsView.Columns(CallerVerifier.GetString2(-1144307836)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1144307862)).Visible = False
            RecordsView.Columns(CallerVerifier.GetString2(-1142514970)).Width = 80
            RecordsView.Columns(CallerVerifier.GetString2(-1142514953)).Width = 80
            RecordsView.Columns(CallerVerifier.GetString2(-1142515007)).Width = 80
            RecordsView.Columns(CallerVerifier.GetString2(-1142514986)).Width = 80
            RecordsView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 250
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144245470) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The parent id comes from the focused row of the main grid in the RecordEditForm5 slot. A null id becomes 0
    ''' with a warning. When the RecordEditForm5 slot is Nothing, SelectedId keeps whatever value it already had.
    ''' </summary>
    Public Sub PrepareQuery()
        Try
            ' The RecordEditForm5 slot and its focused row are read again on every access instead
            ' of being stored.
            If ServiceRegistry.GetRecordEditForm5() IsNot Nothing Then
                If ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
                    SelectedId = CInt(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))))
                Else
                    SelectedId = 0
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142515040)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            BaseQuery = CallerVerifier.GetString2(-1142463906)
            ' The filter is the same prefix plus the id plus a suffix chosen by EditMode: one for
            ' 1, one for -1 and one for all other values. With SelectedId 42 and EditMode 1, for
            ' example, the text is the prefix, then "42", then the mode-1 suffix.
            If SelectedId > 0 Then
                If EditMode = 1 Then
                    WhereClause = CallerVerifier.GetString2(-1142514882) & CStr(SelectedId) & CallerVerifier.GetString2(-1142514936)
                ElseIf EditMode = -1 Then
                    WhereClause = CallerVerifier.GetString2(-1142514882) & CStr(SelectedId) & CallerVerifier.GetString2(-1142514443)
                Else
                    WhereClause = CallerVerifier.GetString2(-1142514882) & CStr(SelectedId) & CallerVerifier.GetString2(-1144100262)
                End If
            Else
                ' With no parent id there is no filter clause, and JoinNonEmpty receives an empty
                ' part.
                WhereClause = String.Empty
            End If
            OrderColumn = CallerVerifier.GetString2(-1144101327)
            QueryText = DataAccess.JoinNonEmpty(BaseQuery, WhereClause, OrderColumn)
            ' The grid reloads here, so calling PrepareQuery from outside both rebuilds the filter
            ' and refreshes the rows.
            LoadData()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the Finally block in Load, after the columns exist, because both read-only
    ''' branches index grid columns by name.
    ''' </summary>
    Private Sub ApplyEditMode()
        Try
            If EditMode = 0 Then
                ModeLabelItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354977))
                ImportItem.Enabled = False
                ' Mode 0 is a plain viewer: it locks the columns, disables generation and hides
                ' the status bar that holds the counts.
                SetColumnsReadOnly()
                StatusBar.Visible = False
            ElseIf EditMode = -1 Then
                SetColumnsReadOnly()
                ImportItem.Enabled = False
                ModeLabelItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354950))
                DetailsCheckItem.Checked = True
                ' The handler is called directly with Nothing arguments so the details window
                ' opens when the form loads in mode -1.
                DetailsCheckItem_CheckedChanged(Nothing, Nothing)
            Else
                ModeLabelItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143354937))
                ' Every other mode leaves the columns editable, and the details window cannot be
                ' toggled.
                DetailsCheckItem.Visibility = BarItemVisibility.Never
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Locks every listed column except one, the wide 250-pixel column, which stays editable even
    ''' in the read-only modes. The first column name that is missing stops the rest and raises the
    ''' alert.
    ''' </summary>
    Private Sub SetColumnsReadOnly()
        Try
            RecordsView.Columns(CallerVerifier.GetString2(-1144101327)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144212385)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144312971)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144309576)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144307836)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144307862)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1144123118)).OptionsColumn.ReadOnly = False
            RecordsView.Columns(CallerVerifier.GetString2(-1142514970)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1142514953)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1142515007)).OptionsColumn.ReadOnly = True
            RecordsView.Columns(CallerVerifier.GetString2(-1142514986)).OptionsColumn.ReadOnly = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142514508) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Has an effect only in group mode. It translates the captions of the generate button, the
    ''' total label, the details toggle and the value editor, and groups the grid by the grouping
    ''' column at level 0. The null-value prompt is set without translation.
    ''' </summary>
    Private Sub ApplyGroupModeCaptions()
        Try
            If IsGroupMode Then
                ImportItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142514560))
                TotalLabelItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142516163))
                DetailsCheckItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144309350))
                ValueRepositoryEdit.NullValuePrompt = CallerVerifier.GetString2(-1144309387)
                ValueEditItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142514567))
                RecordsView.Columns(CallerVerifier.GetString2(-1144307830)).GroupIndex = 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519287) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The Finally block also runs after the early Return taken when the schema is missing, so
    ''' mode, counts, captions and translation are still applied to a form that is already closing.
    ''' </summary>
    Private Sub RecordGridForm7_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ServiceRegistry.SetRecordGridForm7(Me)
            ' 690 by 450 is the size used when no saved bounds are found.
            FormLauncher.RestoreFormBounds(Me, 690, 450)
            ColumnInfo = DataAccess2.GetTableSchema(TableName)
            If ColumnInfo.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Close()
                Return
            End If
            ' The repository editor's KeyDown is attached in code rather than through Handles.
            AddHandler ValueRepositoryEdit.KeyDown, AddressOf ValueRepositoryEdit_KeyDown
            ' Caption values are written into ColumnInfo before ApplyColumnLayout reads it. The
            ' code column's text depends on group mode.
            If IsGroupMode Then GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144309576), CallerVerifier.GetString2(-1142514686), ColumnInfo) Else GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144309576), CallerVerifier.GetString2(-1144218178), ColumnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144307830), CallerVerifier.GetString2(-1144309387), ColumnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), ColumnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142514970), CallerVerifier.GetString2(-1142514181), ColumnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142514953), CallerVerifier.GetString2(-1142514258), ColumnInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1142515007), CallerVerifier.GetString2(-1142514275), ColumnInfo)
            ' The query runs and the grid is filled before the layout and column calls below,
            ' which look up grid columns by name.
            PrepareQuery()
            GridHelper.ApplyColumnLayout(RecordsView, ColumnInfo, GridColumns)
            ' Both value lists are sized only now, because GridColumns is filled by the
            ' ApplyColumnLayout call just above.
            OldValues = DataAccess.CreateBlankStrings(GridColumns.Count)
            NewValues = DataAccess.CreateBlankStrings(GridColumns.Count)
            RecordsView.OptionsView.ColumnAutoWidth = True
            ' Both handlers are called with Nothing to apply the items' current checked state to
            ' the find panel and the auto-filter row.
            FindItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ConfigureColumns(RecordsView)
            GridControl.ForceInitialize()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        Finally
            ApplyEditMode()
            UpdateCounts()
            ApplyGroupModeCaptions()
            AddGroupSummary()
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when a Count summary on the grouping column already exists. Load and every
    ''' generation run call it, and the check keeps the summaries from piling up.
    ''' </summary>
    Private Sub AddGroupSummary()
        Try
            For Each existing As DevExpress.XtraGrid.GridGroupSummaryItem In RecordsView.GroupSummary
                If existing.FieldName = CallerVerifier.GetString2(-1144307830) AndAlso existing.SummaryType = DevExpress.Data.SummaryItemType.Count Then Return
            Next
            Dim newSumItem As New DevExpress.XtraGrid.GridGroupSummaryItem()
            newSumItem.FieldName = CallerVerifier.GetString2(-1144307830)
            newSumItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            RecordsView.GroupSummary.Add(newSumItem)
        Catch
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The wait form is closed in Finally, including when Exit Sub is taken after a failed
            ' fill.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reloaded data replaces any rows marked for deletion, so their pending keys are
            ' dropped once the fill succeeds. A failed fill gives Nothing; the grid then keeps its
            ' rows and their pending deletions.
            Dim loadedData As DataTable = DataAccess2.FillDataTable(QueryText, CallerVerifier.GetString2(-1144099859))
            If loadedData Is Nothing Then Exit Sub
            DeletedKeys.Clear()
            GridControl.DataSource = loadedData
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Remaining is TargetCount minus the rows loaded and can go below zero. For example, a target
    ''' of 10 with 12 rows shows -2. Group-mode generation reads this caption back as its row count.
    ''' </summary>
    Private Sub UpdateCounts()
        Try
            TargetCountItem.Caption = CStr(TargetCount)
            RowCountItem.Caption = CStr(RecordsView.DataRowCount)
            RemainingCountItem.Caption = CStr(TargetCount - RecordsView.DataRowCount)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes deletes. No and Cancel do nothing, and the second button (No) is the
            ' default.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                DeleteRows()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' The print and print-preview buttons both open the preview.
        RecordsView.ShowPrintPreview()
    End Sub

    Private Sub FindItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindItem.CheckedChanged
        ' Checked allows the find panel and keeps it visible. Unchecked both forbids and hides it,
        ' so the user cannot open it from the grid.
        If FindItem.Checked Then
            RecordsView.OptionsFind.AllowFindPanel = True
            RecordsView.OptionsFind.AlwaysVisible = True
            RecordsView.ShowFindPanel()
        Else
            RecordsView.OptionsFind.AllowFindPanel = False
            RecordsView.OptionsFind.AlwaysVisible = False
            RecordsView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordsView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' The editor is closed first so the value being typed reaches the row. If row validation
        ' fails, nothing is saved.
        RecordsView.CloseEditor()
        If RecordsView.UpdateCurrentRow() Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' The save button stays disabled while the helper runs and is turned back on in Finally, even
    ''' when the save throws. The grid reloads only when reload was asked for and the helper reports
    ''' success.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, RecordsView, TableName, BaseQuery, KeyColumn, ColumnInfo, GridColumns, OldValues, DeletedKeys, Nothing, Nothing, False) Then
                If reload Then LoadData()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordsView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles RecordsView.CellValueChanged
        Try
            ' Columns are matched by their Name, not their FieldName. A Nothing value throws at
            ' ToString and ends in the timed alert.
            If e.Column.Name = CallerVerifier.GetString2(-1142514318) Then
                If e.Value.ToString().Length > 0 Then
                    If IsGroupMode Then
                        ' In group mode an empty grouping cell on the edited row takes the value
                        ' currently in ValueEditItem.
                        If AppHelper.IsNullOrEmptyValue(RecordsView.GetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144307830)))) Then RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144307830)), ValueEditItem.EditValue)
                    End If
                    Dim reader As SqlDataReader
                    Dim oleReader As OleDbDataReader
                    ' The entered value goes into the query twice, with each single quote doubled
                    ' so it stays inside the string literal; for example ab'c becomes ab''c.
                    Dim sql As String = CallerVerifier.GetString2(-1142514366) & e.Value.ToString().Replace("'", "''") & CallerVerifier.GetString2(-1142513958) & e.Value.ToString().Replace("'", "''") & CallerVerifier.GetString2(-1142514130)
                    ' DataAccess.IsDirty chooses between the SqlClient reader and the OleDb
                    ' reader. Both paths copy the same five columns.
                    If DataAccess.IsDirty Then
                        reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                        ' Only the first matching row is used. With no match the five cells keep
                        ' their values.
                        If reader.HasRows Then
                            reader.Read()
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)), reader(CallerVerifier.GetString2(-1142514970)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514953)), reader(CallerVerifier.GetString2(-1142514953)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142515007)), reader(CallerVerifier.GetString2(-1142515007)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514986)), reader(CallerVerifier.GetString2(-1142514986)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144123118)), reader(CallerVerifier.GetString2(-1144123118)))
                        End If
                        reader.Close()
                        reader = Nothing
                    Else
                        oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
                        If oleReader.HasRows Then
                            oleReader.Read()
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)), oleReader(CallerVerifier.GetString2(-1142514970)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514953)), oleReader(CallerVerifier.GetString2(-1142514953)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142515007)), oleReader(CallerVerifier.GetString2(-1142515007)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514986)), oleReader(CallerVerifier.GetString2(-1142514986)))
                            RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144123118)), oleReader(CallerVerifier.GetString2(-1144123118)))
                        End If
                        oleReader.Close()
                        oleReader = Nothing
                    End If
                End If
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1142514164) Then
                ' The second date is the first date moved forward by a day count read with
                ' DayOffset as the key. For example, a count of 14 puts it 14 days after the first
                ' date. An empty first date leaves it unchanged.
                If Not AppHelper.IsNullOrEmptyValue(RecordsView.GetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)))) Then
                    Dim startDate As Date = CDate(RecordsView.GetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970))))
                    Dim extraDays As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142463524) & CStr(DayOffset) & CallerVerifier.GetString2(-1144100262))
                    startDate = startDate.AddDays(extraDays)
                    RecordsView.SetRowCellValue(e.RowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514953)), startDate)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub RecordsView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles RecordsView.InvalidRowException
        ' Stops the grid's own error dialog. A row rejected in ValidateRow stays focused and shows
        ' its cell errors instead.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub RecordsView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles RecordsView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Parent, code and the DayOffset column must be filled on every row; the grouping
            ' column must be filled only in group mode.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144312971), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144309576), e, True)
            If IsGroupMode Then GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144307830), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212385), e, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Delete on the grid asks the same question as the delete button.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                DeleteRows()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The in-use check runs only in EditMode 1 and for each selected row that has a saved id; new
    ''' rows skip it. Keys of removed rows go to DeletedKeys and reach the database only on save.
    ''' </summary>
    Private Sub DeleteRows()
        Try
            Dim isUsed As Boolean = False
            If EditMode = 1 Then
                ' The first selected row found to be in use shows the message and cancels the
                ' whole deletion, including selected rows that are not in use.
                For Each rowHandle As Integer In RecordsView.GetSelectedRows()
                    If RecordsView.GetRowCellValue(rowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
                        Dim recordId As Integer = CInt(RecordsView.GetRowCellValue(rowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144101327))))
                        If IsRecordInUse(recordId) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142513728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            isUsed = True
                            Exit For
                        End If
                    End If
                Next
            End If
            ' Rows are removed from the grid and their keys are added to DeletedKeys by the
            ' helper.
            If Not isUsed Then GridHelper.CollectAndDeleteSelectedRows(RecordsView, DeletedKeys, KeyColumn)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub CommitMenuItem_Click(sender As Object, e As EventArgs) Handles CommitMenuItem.Click
        ' The context menu items reuse the toolbar handlers, passing Nothing for the arguments
        ' they do not read.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        RecordsView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        RecordsView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordsView.ClearSelection()
    End Sub

    Private Sub AddNewRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddNewRowItem.ItemClick
        RecordsView.AddNewRow()
    End Sub

    Private Sub RecordsView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles RecordsView.InitNewRow
        ' FocusedRowHandle is the new row here. The parent id and DayOffset are preset only when
        ' above 0, and today's date is added only while AddDateItem is checked.
        If SelectedId > 0 Then RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144312971)), SelectedId)
        If DayOffset > 0 Then RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144212385)), DayOffset)
        If AddDateItem.Checked Then RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1142514970)), Now.Date)
    End Sub

    Private Sub RecordGridForm7_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes after asking, the same as their toolbar buttons.
        If e.KeyCode = Keys.F5 Then AddNewRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DetailsCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles DetailsCheckItem.CheckedChanged
        Try
            If DetailsCheckItem.Checked Then
                ' An owned window that is already open is brought forward instead of a second one
                ' being made.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144309701)) Then
                    Dim rowEditor As New RowEditorForm2()
                    AddOwnedForm(rowEditor)
                    rowEditor.Show()
                    ' IsNew on the object in the RowEditorForm2 slot is set to the group-mode flag after Show.
                    ServiceRegistry.GetRowEditorForm2().IsNew = IsGroupMode
                End If
            Else
                ' Unchecking closes whatever sits in the RowEditorForm2 slot. If the slot is empty
                ' the exception is swallowed.
                ServiceRegistry.GetRowEditorForm2().Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordsView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles RecordsView.FocusedRowChanged
        ' The counts are refreshed whenever focus moves, including onto a row that has just been
        ' added.
        UpdateCounts()
    End Sub

    Private Sub RecordsView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles RecordsView.ValidatingEditor
        Try
            ' Only in EditMode 1, and only for saved rows that have an id: changing the code of a
            ' row that is in use is rejected with the same message used for deletes.
            If EditMode = 1 Then
                Dim view As GridView = CType(sender, GridView)
                If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144309576) Then
                    If view.GetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
                        Dim recordId As Integer = CInt(view.GetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144101327))))
                        If IsRecordInUse(recordId) Then
                            e.Valid = False
                            e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1142513728))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two count queries each put the id in twice. The record is in use when their sum is at least
    ''' 1: 0 and 0 gives False, 0 and 3 gives True. The query text passes through the shared
    ''' DataAccess.ControlTypeName, and any exception returns False.
    ''' </summary>
    Private Function IsRecordInUse(ByVal recordId As Integer) As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142513897) & CStr(recordId) & CallerVerifier.GetString2(-1142464349) & CStr(recordId) & CallerVerifier.GetString2(-1144100262)
            Dim firstCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142464379) & CStr(recordId) & CallerVerifier.GetString2(-1142464425) & CStr(recordId) & CallerVerifier.GetString2(-1144100262)
            Dim secondCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If Not (firstCount + secondCount < 1) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Outside group mode, Enter commits the current row and adds a new row holding the typed text
    ''' as its code. It then commits that row, selects only it and clears the editor for the next
    ''' entry.
    ''' </summary>
    Private Sub ValueRepositoryEdit_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            If Not IsGroupMode Then
                If e.KeyCode = Keys.Return Then
                    Try
                        RecordsView.CloseEditor()
                        RecordsView.UpdateCurrentRow()
                        RecordsView.AddNewRow()
                        RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144309576)), TryCast(sender, TextEdit).Text)
                        RecordsView.CloseEditor()
                        RecordsView.UpdateCurrentRow()
                        RecordsView.ClearSelection()
                        RecordsView.SelectRow(RecordsView.FocusedRowHandle)
                        Dim editor As BaseEdit = CType(sender, BaseEdit)
                        editor.EditValue = Nothing
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ImportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ImportItem.ItemClick
        Try
            Dim added As Integer, created As Integer, total As Integer
            Dim code As String
            Dim requested As Integer
            Dim digits As Byte
            Dim editorForm As EditorForm2
            Dim randomCode As String
            Dim sequence As Long
            ' Group mode needs a value in ValueEditItem, because each generated code is built from
            ' it and written into the grouping column.
            If IsGroupMode Then
                If ValueEditItem.EditValue Is Nothing OrElse ValueEditItem.EditValue.ToString().Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142464504)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return
                End If
                AppHelper.LoadRegionalSettings()
                ' The number to add comes from the remaining-count caption, for example 10 minus 7
                ' gives 3. A value of 0 or less adds nothing.
                total = CInt(RemainingCountItem.Caption)
                If total > 0 Then
                    added = 0
                    sequence = 0
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    RecordsView.BeginUpdate()
                    Do
                        sequence += 1
                        ' The sequence starts at 1 and codes already in the grid are skipped. For
                        ' example, with a total of 3 and the code for 1 already present, sequences
                        ' 2, 3 and 4 are added.
                        code = AppHelper.BuildPaddedCode(CStr(ValueEditItem.EditValue), sequence)
                        Dim rowIndex As Integer = GridHelper.FindRowIndexByValue(RecordsView, code, CallerVerifier.GetString2(-1144309576))
                        If rowIndex = -1 Then
                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()
                            RecordsView.AddNewRow()
                            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144307830)), ValueEditItem.EditValue)
                            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144309576)), code)
                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()
                            RecordsView.ClearSelection()
                            RecordsView.SelectRow(RecordsView.FocusedRowHandle)
                            added += 1
                        End If
                    Loop Until added = total
                    RecordsView.EndUpdate()
                    SplashScreenManager.CloseForm(False)
                End If
            Else
                ' The prompt's default is the target count. Empty or non-numeric input throws at
                ' CInt and ends in the timed alert.
                requested = CInt(InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142463616)), TranslationModule.Translate(CallerVerifier.GetString2(-1142463649)), TargetCountItem.Caption, 300, 300))
                If requested > 0 Then
                    digits = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1142095839))
                    ' A digit count of 0 stops generation with a warning and opens EditorForm2, or
                    ' brings it forward if it is already open.
                    If digits = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142464191)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Try
                            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144329556)) Then
                                editorForm = New EditorForm2()
                                AddOwnedForm(editorForm)
                                editorForm.Show()
                            End If
                        Catch ex As Exception
                        Finally
                            SplashScreenManager.CloseForm(False)
                        End Try
                        Return
                    End If
                    created = 0
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    RecordsView.BeginUpdate()
                    Do
                        ' Random codes of the configured length are drawn until the requested
                        ' number of codes not already in the grid has been added; duplicates are
                        ' just drawn again.
                        randomCode = AppHelper.GenerateRandomDigits(digits)
                        Dim rowIndex As Integer = GridHelper.FindRowIndexByValue(RecordsView, randomCode, CallerVerifier.GetString2(-1144309576))
                        If rowIndex = -1 Then
                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()
                            RecordsView.AddNewRow()
                            RecordsView.SetRowCellValue(RecordsView.FocusedRowHandle, RecordsView.Columns(CallerVerifier.GetString2(-1144309576)), randomCode)
                            RecordsView.CloseEditor()
                            RecordsView.UpdateCurrentRow()
                            RecordsView.ClearSelection()
                            RecordsView.SelectRow(RecordsView.FocusedRowHandle)
                            created += 1
                        End If
                    Loop Until created = requested
                    RecordsView.EndUpdate()
                    SplashScreenManager.CloseForm(False)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Both branches end by making sure the Count group summary exists and the wait form is
            ' closed.
            AddGroupSummary()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
