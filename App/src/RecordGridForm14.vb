' Shows one database table in an editable DevExpress grid, lets the user add, edit and delete
' rows, writes the changes back, and after closing refreshes a lookup editor or repository item
' that the caller passed in. Load checks a feature permission, reads the table schema, builds the
' select query, fills the grid through LoadData and then sets up the columns. Edits stay in the
' grid, and deleted keys pile up in deletedKeys until SaveChanges hands everything to
' GridHelper.SaveModifiedGridRows. FormClosing offers to save pending work, and FormClosed uses
' changesSaved and initialRowCount to decide what to refresh. Shortcut keys and context menu items
' reuse the toolbar handlers.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm14

    ''' <summary>
    ''' The one table this form works on; the schema read, the select query, the save call and the
    ''' newest-key query on close all use it.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144441745)


#Region "Degisken"
    Private lookUpTarget As LookUpEdit
    Private columnLists As ProcessingState.ColumnLists = Nothing

    Private fieldList As New List(Of String)
    ''' <summary>
    ''' keyField is the key column used to focus rows, collect deleted keys and fetch the newest
    ''' key; focusValue is the key value to focus after load.
    ''' </summary>
    Private auxText1, keyField, filterText, auxText2, focusValue, selectSql, querySql, whereClause, orderField As String


    ''' <summary>
    ''' deletedKeys holds keys of rows removed from the grid but not yet deleted in the database;
    ''' LoadData clears it. The blank lists are sized from fieldList during Load.
    ''' </summary>
    Private blankValues, blankValues2, deletedKeys, spareList1, spareList2 As New List(Of String)


    Private repositoryLookUp As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count taken right after the first load; on close, a larger count means rows were added.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only after a successful save, and it gates all the refresh work in FormClosed.
    ''' </summary>
    Private changesSaved As Boolean = False
    Private reservedList As New List(Of String)
    Dim numericEditor As RepositoryItemTextEdit
    ''' <summary>
    ''' Set when the permission check fails, so FormClosing skips the save prompt.
    ''' </summary>
    Private accessDenied As Boolean = False


    Private repositorySearchLookUp As RepositoryItemSearchLookUpEdit
#End Region

#Region "Form Load,Ozel Prosedurler"


    ''' <summary>
    ''' az is the key column and kr_id is the window title if it is not empty. gltext is the key to
    ''' focus, and sta and bb show or hide the find-panel and auto-filter buttons. is1, igrid and
    ''' igrid2 are caller editors to refresh after a save.
    ''' </summary>
    Public Sub New(Optional az As String = "Id", Optional kr_id As String = "", Optional ftr As String = "", Optional gltext As String = "-1", Optional sta As Boolean = True, Optional bb As Boolean = True, Optional vb As Boolean = True, Optional is1 As LookUpEdit = Nothing, Optional igrid As RepositoryItemLookUpEdit = Nothing, Optional igrid2 As RepositoryItemSearchLookUpEdit = Nothing)
        InitializeComponent()
        keyField = az
        If kr_id.Length > 0 Then Me.Text = kr_id
        lookUpTarget = is1
        repositoryLookUp = igrid
        repositorySearchLookUp = igrid2
        focusValue = gltext
        filterText = ftr
        ' This only sets whether the buttons are visible; whether the panel or filter row shows
        ' depends on their checked state, which Load applies.
        If sta Then Me.FindPanelItem.Visibility = BarItemVisibility.Always Else Me.FindPanelItem.Visibility = BarItemVisibility.Never
        If bb Then Me.AutoFilterItem.Visibility = BarItemVisibility.Always Else Me.AutoFilterItem.Visibility = BarItemVisibility.Never

    End Sub

    Private Sub RecordGridForm14_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If changesSaved = True Then
            If lookUpTarget IsNot Nothing Then
                GridHelper.RefreshLookUpValue(lookUpTarget)
                ' After the lookup reloads, if its current value no longer validates and the grid
                ' grew (for example 10 rows at load and 11 at close), the editor takes the scalar
                ' from a query built from keyField and tableName.
                If Not GridHelper.ValidateLookUpEdit(lookUpTarget, String.Empty, False, False) And (DataView.DataRowCount > initialRowCount) Then
                    lookUpTarget.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyField & CallerVerifier.GetString2(-1144201438) & tableName)   'Eger yeni kayıt eklendiyse sonuncu eklenen degeri alır
                End If
            End If

            ' Repository items are re-initialised so grid columns that use them see the saved
            ' rows.
            If repositoryLookUp IsNot Nothing Then GridHelper.InitLookUpRepository(repositoryLookUp)
            If repositorySearchLookUp IsNot Nothing Then GridHelper.InitSearchLookUpRepository(repositorySearchLookUp)
        End If

    End Sub

    ''' <summary>
    ''' Yes commits the open editor and saves; No closes and drops the changes; Cancel keeps the
    ''' form open.
    ''' </summary>
    Private Sub RecordGridForm14_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If accessDenied Then Exit Sub 'yetki yoksa tüm kaydetme kısımlarını iptal et

            'Güncelleme bekleyen kayıt varsa
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, deletedKeys) Then

                Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case Windows.Forms.DialogResult.Yes
                        Me.DataView.CloseEditor()
                        ' UpdateCurrentRow fails when row validation fails, so the close is
                        ' cancelled to let the user correct the row.
                        If Me.DataView.UpdateCurrentRow Then
                            SaveChanges(False)
                            ' If the save left anything pending, the form stays open instead of
                            ' losing it.
                            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, deletedKeys) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Column layout that needs the bound data, so Load calls it only after LoadData has created
    ''' the columns.
    ''' </summary>
    Private Sub ConfigureColumns(GridView As GridView)
        Try
            ' This column is also the sort field of the query, so rows stay ordered by it while it
            ' is hidden.
            Me.DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.DataView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 150
            Me.DataView.Columns(CallerVerifier.GetString2(-1144123361)).Width = 60



            numericEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
            Me.DataGrid.RepositoryItems.Add(numericEditor)
            Me.DataView.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = numericEditor

            GridHelper.FormatNumericColumnDecimals(Me.DataView, CallerVerifier.GetString2(-1144123361), 2)


        Catch

        End Try
    End Sub

    Private Sub RecordGridForm14_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 42 must be allowed; if not, the splash is closed, a message shows the
            ' feature number and app info, and the form closes with accessDenied set.
            If Not MainMenuHelper.IsFeatureAllowed(42, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 42 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                accessDenied = True
                Me.Close()
            End If


            FormLauncher.RestoreFormBounds(Me, 400, 450)

            columnLists = DataAccess2.GetTableSchema(tableName)
            ' A schema with no fields means the table could not be described, so the form closes
            ' before building queries on it.
            If columnLists.Fields Is Nothing Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144671498), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), columnLists)
            selectSql = CallerVerifier.GetString2(-1144671601) & tableName
            whereClause = String.Empty
            orderField = CallerVerifier.GetString2(-1144101327)
            ' querySql is what LoadData runs; it combines the select, the empty where clause and
            ' the order field.
            querySql = DataAccess.JoinNonEmpty(selectSql, whereClause, orderField)

            LoadData() 'Grid verilerinin doldurulması


            ' Counted before the user can edit, so it is the baseline for the added-rows check in
            ' FormClosed.
            initialRowCount = Me.DataView.DataRowCount
            GridHelper.ApplyColumnLayout(Me.DataView, columnLists, fieldList)
            ' fieldList goes to ApplyColumnLayout on the line above, so its count is read only
            ' after that call.
            blankValues = DataAccess.CreateBlankStrings(fieldList.Count)
            blankValues2 = DataAccess.CreateBlankStrings(fieldList.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True


            ' The handlers are called directly so the find panel and filter row match the initial
            ' checked states.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ConfigureColumns(Me.DataView)
            ' ForceInitialize makes the rows available before FocusRowByValue searches them by
            ' keyField.
            Me.DataGrid.ForceInitialize()

            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(Me.DataView, focusValue, keyField)


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, Me.MenuBarManager, Nothing)

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the whole table; any pending deletions are dropped with deletedKeys because fresh
    ''' rows replace them.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            deletedKeys.Clear()

            Me.DataGrid.DataSource = DataAccess2.FillDataTable(querySql, CallerVerifier.GetString2(-1144099859))
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The row handle is a position, so after reload the same position is focused even if
            ' rows have shifted.
            Dim index As Integer = Me.DataView.FocusedRowHandle

            LoadData()

            Me.DataView.FocusedRowHandle = index
            Me.DataView.MakeRowVisible(Me.DataView.FocusedRowHandle)
        Catch

        End Try

    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Rows only leave the grid here and their keys go into deletedKeys; the database
            ' changes at the next save.
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyField)
        Catch
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintItem2.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        ' Called with Nothing from Load, so it reads only the item's checked state, not the
        ' arguments.
        Me.DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        Me.DataView.CloseEditor()
        ' Saving is skipped when the current row fails validation.
        If Me.DataView.UpdateCurrentRow Then SaveChanges(True)

    End Sub

    ''' <summary>
    ''' Okapat true reloads the grid after a successful save; the closing path passes false because
    ''' the form is going away.
    ''' </summary>
    Private Sub SaveChanges(Okapat As Boolean)
        Try
            ' Disabled while saving to block a second save; Finally turns it back on even after an
            ' error.
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, tableName, selectSql, keyField, columnLists, fieldList, blankValues, deletedKeys, Nothing, Nothing, False) Then
                changesSaved = True

                If Okapat Then RefreshItem_ItemClick(Nothing, Nothing)
            End If


        Catch
        Finally
            SaveItem.Enabled = True

        End Try

    End Sub


    Private Sub DataView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's default error dialog for rows that fail ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView
            view = sender

            ' Both visible data columns must be filled before the row is accepted.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123361), e, True)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key uses the same confirmation and delete path as the toolbar button.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyField)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' A column whose Tag is an Integer limits text length; Abs lets a negative tag work
            ' too, so a Tag of -20 gives a limit of 20.
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer AndAlso (TypeOf Me.DataView.ActiveEditor Is TextEdit) Then
                Dim ibox As RepositoryItemTextEdit = CType(Me.DataView.ActiveEditor, TextEdit).Properties
                ibox.MaxLength = Math.Abs(Me.DataView.FocusedColumn.Tag)
            End If

        Catch Ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & Ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow

        ' New rows start the numeric column at 0.0, so that required column is never empty.
        Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)

    End Sub

    Private Sub RecordGridForm14_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F6 saves and F7 deletes, through the same handlers as the toolbar.
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

End Class
