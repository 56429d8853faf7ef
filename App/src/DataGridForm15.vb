' Lets the user edit the rows of one database table in a DevExpress grid and write all changes
' back in one batch. Load checks feature access, reads the table schema into layoutInfo, records
' layout values for five grid columns, builds the query and fills the grid through FillList. It
' then stores initialRowCount for a later comparison. Edits stay in the grid and deletions are
' queued in deletedIds until SaveChanges passes both to GridHelper.SaveModifiedGridRows, which
' sets isSaved on success. On closing, pending changes prompt Yes/No/Cancel, and after a
' successful save the caller's lookup editor or repository item is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class DataGridForm15
    Private sourceLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Fixed when the form is constructed; the schema read, the select query, the post-close scalar
    ''' query and the save all use this table.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144025244)
    ''' <summary>
    ''' Replaced in Load by the schema of tableName; a Fields value of Nothing there means the
    ''' schema could not be read, and the form closes.
    ''' </summary>
    Private layoutInfo As New ProcessingState.ColumnLists()
    Private columnNames As New List(Of String)
    Private extraText As String
    Private keyField As String
    Private parentValue, extraValue, focusValue, selectSql, querySql, orderKeyword, orderColumn As String
    ''' <summary>
    ''' chooseIndexes and filterIndexes are resized in Load to one blank entry per grid column name.
    ''' deletedIds receives what CollectAndDeleteSelectedRows adds for removed rows, is handed to
    ''' the save, and is emptied on every reload.
    ''' </summary>
    Private chooseIndexes, filterIndexes, deletedIds As New List(Of String)
    Private extraList As New List(Of String)
    Private filterKeys As New List(Of String)
    Private sourceRepositoryLookUp As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Compared with the grid's row count when the form closes to tell whether rows were added
    ''' during this session.
    ''' </summary>
    Private initialRowCount As Integer = 0 'Listenin data sourcetan gelen satır sayısı.
    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success; FormClosed refreshes the caller's
    ''' editors only in that case.
    ''' </summary>
    Private isSaved As Boolean = False
    Private extraNames As New List(Of String)
    ''' <summary>
    ''' Set just before Load closes the form for a failed feature check, so FormClosing does not
    ''' prompt about pending changes.
    ''' </summary>
    Private accessDenied As Boolean = False
    Private numericEditor As RepositoryItemTextEdit

    ''' <summary>
    ''' keyColumn names the key field used for focusing, deleting and saving rows. focusText selects
    ''' the row to focus after loading. targetLookUp and targetRepository are the caller's editors,
    ''' refreshed after a save.
    ''' </summary>
    Public Sub New(Optional ByVal keyColumn As String = "Id",
                   Optional ByVal formCaption As String = "",
                   Optional ByVal parentText As String = "",
                   Optional ByVal focusText As String = "-1",
                   Optional ByVal showFindPanel As Boolean = True,
                   Optional ByVal showAutoFilter As Boolean = True,
                   Optional ByVal showOptions As Boolean = True,
                   Optional ByVal targetLookUp As LookUpEdit = Nothing,
                   Optional ByVal targetRepository As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        keyField = keyColumn
        ' An empty caption keeps the caption set in the designer.
        If formCaption.Length > 0 Then Me.Text = formCaption
        sourceLookUpEdit = targetLookUp
        sourceRepositoryLookUp = targetRepository
        focusValue = focusText
        parentValue = parentText
        ' Only the bar items' visibility is set here; their checked state is applied to the view
        ' in Load.
        If showFindPanel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If showAutoFilter Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Saves the window bounds on every close, then updates the caller's editors only if something
    ''' was saved.
    ''' </summary>
    Private Sub DataGridForm15_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If isSaved Then
            If sourceLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(sourceLookUpEdit)
                ' If the caller's lookup no longer validates and rows were added, it gets the
                ' integer returned by a scalar query over keyField in tableName. Example: 10 rows
                ' at load, 12 now, 12 > 10, so the query runs.
                If Not GridHelper.ValidateLookUpEdit(sourceLookUpEdit, String.Empty, False, False) And DataView.DataRowCount > initialRowCount Then
                    sourceLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyField & CallerVerifier.GetString2(-1144201438) & tableName)
                End If
            End If
            ' The repository item is reinitialised after any successful save, whether or not rows
            ' were added.
            If sourceRepositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(sourceRepositoryLookUp)
        End If
    End Sub

    Private Sub DataGridForm15_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If accessDenied Then Exit Sub
            ' Checks both the grid's unsaved edits and the deletions queued in deletedIds.
            If GridHelper.HasPendingChangesOrDeletions(DataView, deletedIds) Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' No matches neither answer, so the form closes and unsaved edits and queued
                ' deletions are dropped.
                If result = Windows.Forms.DialogResult.Yes Then 'Yes ise kaydet 
                    ' Commits the value still held in the active cell editor, so it counts as part
                    ' of the row before validation.
                    DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, so closing
                    ' is cancelled. The save passes False so a form that is closing is not
                    ' reloaded.
                    If DataView.UpdateCurrentRow Then SaveChanges(False) Else e.Cancel = True
                    ' Anything still pending after the save keeps the form open instead of losing
                    ' it.
                    If GridHelper.HasPendingChangesOrDeletions(DataView, deletedIds) Then e.Cancel = True
                ElseIf result = Windows.Forms.DialogResult.Cancel Then 'Cancel ise kapatmayı iptal et
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works on DataView directly and must run after ApplyColumnLayout has created the columns. A
    ''' missing column throws, and the catch then skips every setting after it.
    ''' </summary>
    Private Sub ConfigureColumns(view As GridView)
        Try
            With DataView
                ' The hidden column is the same one used as orderColumn and read by the
                ' double-click lookup.
                .Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                .Columns(CallerVerifier.GetString2(-1144124964)).Width = 50
                .Columns(CallerVerifier.GetString2(-1144123753)).Width = 200
                .Columns(CallerVerifier.GetString2(-1144237889)).Width = 100
                .Columns(CallerVerifier.GetString2(-1144240223)).Width = 100
                .Columns(CallerVerifier.GetString2(-1144231770)).Width = 100
                .Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
                .Columns(CallerVerifier.GetString2(-1144123753)).OptionsColumn.AllowEdit = False
                numericEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
                ' The editor is registered with the grid before it is assigned as the fifth
                ' column's editor.
                DataGrid.RepositoryItems.Add(numericEditor)
                .Columns(CallerVerifier.GetString2(-1144231770)).ColumnEdit = numericEditor
            End With
        Catch
        End Try
    End Sub

#Region "ribbon işlemleri"
    Private Sub DataGridForm15_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' On failure the splash form is closed first so the message is not hidden behind it.
            ' accessDenied is set before Close so FormClosing skips its prompt.
            If Not MainMenuHelper.IsFeatureAllowed(155, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(155) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand) : accessDenied = True : Me.Close() : Exit Sub
            End If
            FormLauncher.RestoreFormBounds(Me, 710, 700) 'formun gerek dataları
            layoutInfo = DataAccess2.GetTableSchema(tableName)
            ' Without a schema nothing can be mapped or saved, so the form closes before any query
            ' runs.
            If layoutInfo.Fields Is Nothing Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand) : Me.Close() : Exit Sub
            'gridcolumnunu eşle
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), layoutInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), layoutInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144237889), CallerVerifier.GetString2(-1144672432), layoutInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144240223), CallerVerifier.GetString2(-1144672493), layoutInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144231770), CallerVerifier.GetString2(-1144672034), layoutInfo)
            selectSql = CallerVerifier.GetString2(-1144672075) & tableName
            orderKeyword = CallerVerifier.GetString2(-1144672165)
            orderColumn = CallerVerifier.GetString2(-1144101327)
            ' The select, the order keyword and the order column are joined into the load query.
            ' selectSql is kept on its own because the save needs it without ordering.
            querySql = DataAccess.JoinNonEmpty(selectSql, orderKeyword, orderColumn)
            FillList() 'Listeyi doldur
            ' Taken right after the fill, before the user can add rows.
            initialRowCount = DataView.DataRowCount 'listenin boyutu bu olsun 
            GridHelper.ApplyColumnLayout(DataView, layoutInfo, columnNames) 'Gridddeki gridview sütunlarının isimlerini elde eder
            ' One blank entry per column name, so these lists line up index by index with
            ' columnNames.
            chooseIndexes = DataAccess.CreateBlankStrings(columnNames.Count) 'Choose kısmının index numaraları için
            filterIndexes = DataAccess.CreateBlankStrings(columnNames.Count) 'Filtre kısmının index numaraları için
            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly applies the bar items' checked state to the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ConfigureColumns(DataView)
            DataGrid.ForceInitialize()
            ' Runs after ForceInitialize so the rows exist when the row whose keyField value
            ' equals focusValue is looked up.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(DataView, focusValue, keyField) 'forumdan file formundan geliyorsa. Burada da id bu kolona göre otomatik bulunmakta.
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading fails
            ' partway.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub FillList() 'Listeyi doldur
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A reload brings back every stored row, so any deletions still queued would no longer
            ' match the grid.
            deletedIds.Clear()
            'Şimdi listeyi doldur
            DataGrid.DataSource = DataAccess2.FillDataTable(querySql, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            ' When the query fails, FillDataTable shows its own alert and returns Nothing, so the
            ' grid is left empty.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloading replaces the data source, so unsaved edits are lost. The saved handle is a
    ''' position, so if rows changed a different record may end up focused.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Dim rowHandle As Integer = DataView.FocusedRowHandle
            FillList() 'Listeyi doldur
            DataView.FocusedRowHandle = rowHandle
            DataView.MakeRowVisible(DataView.FocusedRowHandle)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only an explicit Yes proceeds. Removed rows are recorded in deletedIds, which the next save
    ''' receives.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedIds, keyField)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Printing and previewing share one handler, and both open the print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the cell being edited, and UpdateCurrentRow runs ValidateRow. A rejected
    ''' row stops the save.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' Disabling the button blocks a second save while one runs, and Finally re-enables it even if
    ''' the save throws.
    ''' </summary>
    Private Sub SaveChanges(refreshAfterSave As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, tableName, selectSql, keyField, layoutInfo, columnNames, chooseIndexes, deletedIds, Nothing, Nothing, False) Then
                isSaved = True
                ' Reloading after a save brings back the stored values and empties deletedIds
                ' through FillList.
                If refreshAfterSave Then RefreshItem_ItemClick(Nothing, Nothing)
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
#End Region

#Region "gridview işlemleri"

    Private Sub DataView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' Suppresses the grid's own error prompt when ValidateRow rejects a row, so only the
        ' messages from ValidateColumnNotEmpty are shown.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Each of the five mapped columns must be filled before the row is accepted.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = sender
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144237889), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144240223), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144231770), e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as DeleteItem, triggered by the Delete key on the grid.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DataView, deletedIds, keyField)
        End If
    End Sub

    ''' <summary>
    ''' The context-menu items reuse the ribbon handlers, so menu and ribbon behave alike.
    ''' </summary>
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

    Private Sub DataGridForm15_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddItem_ItemClick(Nothing, Nothing) 'Yeni
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing) 'Kaydet
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing) 'Sil
    End Sub

    Private Sub DataView_DoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick
        ' New rows with no value in the hidden column are skipped. Otherwise the value is
        ' converted with CInt and passed to OpenRepositoryLookUpGrid.
        If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))), DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, Nothing)
        End If
    End Sub

    Private Sub LookupMenuItem_Click(sender As Object, e As EventArgs) Handles LookupMenuItem.Click
        DataView_DoubleClick(Nothing, Nothing)
    End Sub
#End Region

#Region "hücre editor işlemleri"

    ''' <summary>
    ''' Two separate Try blocks, so a failure while preparing the lookup popup still lets the length
    ''' limit be applied.
    ''' </summary>
    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As GridView = sender
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144101327) Then
                If TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                    Dim lookUp As SearchLookUpEdit = view.ActiveEditor
                    Dim properties As RepositoryItemGridLookUpEditBase = lookUp.Properties
                    ' Builds the popup's columns from its data source, hides the first one and
                    ' best-fits the rest, resizing the popup to match.
                    properties.PopulateViewColumns()
                    With properties.View
                        .Columns(0).Visible = False
                    End With
                    properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    properties.View.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        Try
            If TypeOf DataView.FocusedColumn.Tag Is Integer Then
                If TypeOf DataView.ActiveEditor Is TextEdit Then
                    Dim textBox As TextEdit = DataView.ActiveEditor
                    ' An integer column Tag sets the editor's maximum length, and Math.Abs allows
                    ' a negative tag: a Tag of -50 gives a limit of 50.
                    textBox.Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

End Class
