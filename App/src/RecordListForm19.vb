' Shows an editable grid of rows from one table and saves the grid's changes back to that table.
' The query is built in pieces, and can be filtered by a parent id read from the focused row of
' the form returned by ServiceRegistry.GetRecordsForm10. On load the table schema is read into
' cnda, column settings are recorded, the query runs, and then layout, lookup editors and widths
' are applied to the bound columns. GetD reloads the grid and clears deletedIds, and savear hands
' edited rows, pending deletions and the schema to GridHelper.SaveModifiedGridRows. The form
' registers itself with ServiceRegistry on load and clears that entry when it closes.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public Class RecordListForm19
    Private _lookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The table name is used three times: to read the schema in Load, to build selwh for the
    ''' query, and again when saving.
    ''' </summary>
    Dim tablename As String = CallerVerifier.GetString2(-1144428298)
    ''' <summary>
    ''' Load replaces this instance with the schema returned by DataAccess2.GetTableSchema. A
    ''' Nothing Fields list means the schema could not be read, and the form then closes.
    ''' </summary>
    Dim cnda As ProcessingState.ColumnLists = New ProcessingState.ColumnLists()
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnLayout in Load, and its Count afterwards sizes dataelem and
    ''' namep. The same list is also passed to the save call.
    ''' </summary>
    Dim primaryid As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key column name, "Id" unless the caller gives another. It is used for row focusing,
    ''' collecting deletions and saving.
    ''' </summary>
    Dim GridIdentity As String
    ''' <summary>
    ''' Value passed as "order" to the constructor and handed to FocusRowByValue after the grid is
    ''' initialized.
    ''' </summary>
    Dim OrderColumnName As String
    ''' <summary>
    ''' selwh, selxx and selxy are the query pieces joined into prmps. selwh is also reused as an
    ''' argument when saving.
    ''' </summary>
    Private selwh As String
    Private prmps As String
    Private selxx As String
    Private selxy As String
    Dim dataelem As List(Of String) = New List(Of String)
    Dim namep As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Collects ids of rows deleted in the grid but not yet saved. It is filled by
    ''' CollectAndDeleteSelectedRows and emptied by every GetD, so a reload discards pending
    ''' deletions. It is also checked on close for unsaved work.
    ''' </summary>
    Dim deletedIds As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Lookup editor bound from a file source. Its Tag holds the source name that
    ''' SetupLookupEditors passes to the binder.
    ''' </summary>
    Private rit As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Lookup editor bound to a sorted tree loaded through RemoteSync.
    ''' </summary>
    Private selcent As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Public and kept between loads. It is refreshed only when the other form exists. A value
    ''' above zero both filters the query and pre-fills new rows.
    ''' </summary>
    Public ParentId As Integer

    ''' <summary>
    ''' allowadd and allowdel only change toolbar visibility. The add and delete handlers test that
    ''' same visibility, so hiding an item also disables its menu and keyboard routes.
    ''' </summary>
    Sub New(Optional ByVal _GridIdentity As String = "Id", Optional st As String = "", Optional order As String = "-1", Optional allowadd As Boolean = True, Optional allowdel As Boolean = True, Optional allowupd As Boolean = True, Optional ByVal _currentedit As DevExpress.XtraEditors.LookUpEdit = Nothing)

        ' Этот вызов требуется конструктору форм Windows.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        GridIdentity = _GridIdentity
        ' An empty st keeps the caption set in the designer.
        If st.Length > 0 Then
            Me.Text = st
        End If
        ' Kept so that FormClosed can refresh the caller's lookup editor and show rows saved here.
        _lookUpEdit = _currentedit
        OrderColumnName = order
        If allowadd = True Then
            AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If allowdel = True Then
            DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' Runs after FormClosing has settled any save. It clears the registry entry so other code
    ''' stops reaching this instance, stores the window bounds, and refreshes the caller's lookup.
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetRecordListForm19(Nothing)
        Call FormLauncher.SaveFormBounds(Me)
        If _lookUpEdit IsNot Nothing Then GridHelper.RefreshLookUpValue(_lookUpEdit)
    End Sub
    ''' <summary>
    ''' Yes posts the open edit and saves without reloading, because the form is going away. If the
    ''' current row fails validation, the close is cancelled so the user can correct it. Cancel also
    ''' keeps the form open, while No closes and drops the changes. Any exception is swallowed, so
    ''' the close goes ahead.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedIds) Then
                Dim result As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    With MainGridView
                        .CloseEditor()
                        ' UpdateCurrentRow returns False when ValidateRow marked the row invalid.
                        If .UpdateCurrentRow() Then
                            Call savear(False)
                        Else
                            e.Cancel = True
                        End If
                    End With
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' An exception here leaves the remaining steps undone, including the second lookup editor.
    ''' Both editors look up columns by name, so this must run after the grid has been bound to
    ''' data.
    ''' </summary>
    Private Sub SetupLookupEditors()
        Try
            rit.Tag = CallerVerifier.GetString2(-1143199587)
            ' The editor's Tag is passed as the source name, and the trailing arguments are handed
            ' to the binder unchanged.
            GridHelper.BindRepositoryLookUpFromFile(rit, CStr(rit.Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1143199720), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(rit)
            MainGridView.Columns(CallerVerifier.GetString2(-1144427997)).ColumnEdit = rit
            SetupSecondLookupEditor()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Binds selcent to a tree from RemoteSync.LoadSortedTree and assigns it to the column that
    ''' InitNewRow fills with ParentId.
    ''' </summary>
    Public Sub SetupSecondLookupEditor()
        Try
            Call GridHelper.BindRepositoryLookUpTable(selcent, RemoteSync.LoadSortedTree(CallerVerifier.GetString2(-1143200963), String.Empty), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1143200963), CallerVerifier.GetString2(-1143201004), False, 12)
            DataGrid.RepositoryItems.Add(selcent)
            MainGridView.Columns(CallerVerifier.GetString2(-1144428399)).ColumnEdit = selcent
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs after binding, because every column is fetched by name. When the other form is open,
    ''' the parent column is hidden, since all rows shown share its id; otherwise that column is
    ''' shown at width 100.
    ''' </summary>
    Private Sub Form_OnStart(sender As GridView)
        Try
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            If ServiceRegistry.GetRecordsForm10() Is Nothing Then
                MainGridView.Columns(CallerVerifier.GetString2(-1144428399)).Width = 100
            Else
                MainGridView.Columns(CallerVerifier.GetString2(-1144428399)).Visible = False
            End If
            MainGridView.Columns(CallerVerifier.GetString2(-1144427997)).Width = 100
            MainGridView.Columns(CallerVerifier.GetString2(-1144117929)).Width = 250
            MainGridView.Columns(CallerVerifier.GetString2(-1143206711)).Width = 150
            MainGridView.Columns(CallerVerifier.GetString2(-1143185990)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1143185797)).Width = 100
            MainGridView.Columns(CallerVerifier.GetString2(-1143185782)).Width = 100
            MainGridView.Columns(CallerVerifier.GetString2(-1143206711)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143158703))
            MainGridView.Columns(CallerVerifier.GetString2(-1143185990)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1143158326))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads ParentId from the focused row of the other form, builds prmps and reloads. For
    ''' example, ParentId 42 makes selxx the first piece, then "42", then the closing piece, and
    ''' JoinNonEmpty joins selwh, selxx and selxy. With ParentId 0 or less, selxx is passed as an
    ''' empty string instead. Without the other form, ParentId keeps whatever value it already
    ''' holds.
    ''' </summary>
    Public Sub BuildQueryAndLoad()
        Try
            If ServiceRegistry.GetRecordsForm10() IsNot Nothing Then
                ' A DBNull cell in the other form sets ParentId to 0, which removes the parent
                ' filter.
                If ServiceRegistry.GetRecordsForm10().DataView.GetRowCellValue(ServiceRegistry.GetRecordsForm10().DataView.FocusedRowHandle, ServiceRegistry.GetRecordsForm10().DataView.Columns(CallerVerifier.GetString2(-1144429920))) IsNot DBNull.Value Then
                    ParentId = CInt(ServiceRegistry.GetRecordsForm10().DataView.GetRowCellValue(ServiceRegistry.GetRecordsForm10().DataView.FocusedRowHandle, ServiceRegistry.GetRecordsForm10().DataView.Columns(CallerVerifier.GetString2(-1144429920))))
                Else
                    ParentId = 0
                End If
            End If
            ' The first query piece is a fixed string followed by the table name.
            selwh = CallerVerifier.GetString2(-1143158337) & tablename
            If ParentId > 0 Then
                selxx = CallerVerifier.GetString2(-1143158441) & ParentId & CallerVerifier.GetString2(-1144100262)
            Else
                selxx = String.Empty
            End If
            selxy = CallerVerifier.GetString2(-1143158469)
            prmps = DataAccess.JoinNonEmpty(selwh, selxx, selxy)
            GetD()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The order matters here. The schema comes first, because the layout calls record into cnda.
    ''' BuildQueryAndLoad binds the data, which creates the columns that ApplyColumnLayout,
    ''' SetupLookupEditors and Form_OnStart then find by name.
    ''' </summary>
    Private Sub Form_Load1(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ServiceRegistry.SetRecordListForm19(Me)
            ' Passes 790 by 550 along with the form to RestoreFormBounds.
            Call FormLauncher.RestoreFormBounds(Me, 790, 550)
            ' Places this window directly to the right of the other form, at the same top. For
            ' example, a form at X 100 with width 600 puts Left at 700.
            If ServiceRegistry.GetRecordsForm10() IsNot Nothing Then
                Top = CType(ServiceRegistry.GetRecordsForm10(), Form).Location.Y
                Left = CType(ServiceRegistry.GetRecordsForm10(), Form).Location.X + CType(ServiceRegistry.GetRecordsForm10(), Form).Size.Width
            End If
            cnda = DataAccess2.GetTableSchema(tablename)

            ' Without schema fields nothing can be laid out or saved, so the form reports the
            ' error and closes. The Finally block still translates the form after Exit Sub.
            If cnda.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Each call pairs a grid column name with a second string and records it in cnda.
            ' ApplyColumnLayout later reads those settings.
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1144228702), cnda)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1143199720), cnda)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144117929), CallerVerifier.GetString2(-1144246832), cnda)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143206711), CallerVerifier.GetString2(-1143158523), cnda)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143185990), CallerVerifier.GetString2(-1143158054), cnda)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143185797), CallerVerifier.GetString2(-1143158081), cnda)
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143185782), CallerVerifier.GetString2(-1143158124), cnda)
            BuildQueryAndLoad()
            Call GridHelper.ApplyColumnLayout(MainGridView, cnda, primaryid)
            ' dataelem and namep get one blank string per entry in primaryid. dataelem is passed
            ' to the save call.
            dataelem = DataAccess.CreateBlankStrings(primaryid.Count)
            namep = DataAccess.CreateBlankStrings(primaryid.Count)
            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers with Nothing applies the bar items' initial checked
            ' state to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetupLookupEditors()
            Form_OnStart(MainGridView)
            DataGrid.ForceInitialize()
            ' The row focus step is skipped when OrderColumnName equals the string from
            ' GetString2(-1144004860).
            If OrderColumnName <> CallerVerifier.GetString2(-1144004860) Then
                Call GridHelper.FocusRowByValue(MainGridView, OrderColumnName, GridIdentity)
            End If
        Catch ex As Exception
            ' Any failure during load is shown for 10000 ms, and the form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The wait form is closed in Finally even if the query fails. A failed fill is swallowed, and
    ''' the previous data source stays in place.
    ''' </summary>
    Private Sub GetD()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before refilling, because the ids belong to rows of the data about to be
            ' replaced.
            deletedIds.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(prmps, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ReloadItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        GetD()
    End Sub
    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        ' Also reached from the menu and from F7, so this check keeps deletion off when the
        ' constructor hid the item.
        If DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
        Try
            Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Anything other than Yes, including No and Cancel, leaves the rows untouched.
            If result <> DialogResult.Yes Then
                Exit Sub
            End If
            ' Rows are removed from the grid and their ids added to deletedIds. The database is
            ' only changed by the next save.
            Call GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedIds, GridIdentity)
        Catch
        End Try
    End Sub
    Private Sub PrintPreviewItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Also called with Nothing from Load to apply the initial state. Turning the option off hides
    ''' the panel as well as disallowing it.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            CType(MainGridView, ColumnView).HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor posts the cell being edited, and UpdateCurrentRow commits the row. When
    ''' validation fails, no save is attempted.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() Then
            Call savear(True)
        End If
    End Sub
    ''' <summary>
    ''' res decides whether a successful save is followed by a reload. FormClosing passes False, and
    ''' the Save button passes True.
    ''' </summary>
    Private Sub savear(ByVal res As Boolean)
        Try
            ' Disabled during the save so that a second click cannot start an overlapping save.
            ' Finally re-enables it even when the save throws.
            SaveItem.Enabled = False
            ' The reload happens only when the save reports True, so a failed save leaves the
            ' user's edits in the grid.
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, tablename, selwh, GridIdentity, cnda, primaryid, dataelem, deletedIds, Nothing, Nothing, False) = True Then
                If res = True Then
                    GetD()
                End If
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub MainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' Stops the grid's own error dialog. The row stays invalid and focused, and
        ' UpdateCurrentRow returns False to the save paths.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    Private Sub MainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Four columns must be non-empty before a row is accepted. Each check gets the event
            ' arguments, so it can mark the row invalid.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144428399), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144427997), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1143185990), e, True)
        Catch
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Mirrors DeleteItem_ItemClick but has no Try block, so an exception from the delete
        ' helper is not caught here.
        If e.KeyCode = Keys.Delete Then
            If DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
            Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result <> DialogResult.Yes Then
                Exit Sub
            End If
            Call GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedIds, GridIdentity)
        End If
    End Sub
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' The menu items call the toolbar handlers, so both routes share the same visibility
        ' checks and confirmations.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        ' Same visibility guard as the toolbar add item. That lets allowadd False block adding
        ' from the menu as well.
        If AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
        MainGridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub
    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        If AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then Exit Sub
        MainGridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' Also fires for each row that LoadItem_ItemClick appends, before its cells are overwritten
    ''' from the reader.
    ''' </summary>
    Private Sub MainGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        Try
            ' New rows get ParentId in the parent column, so they stay inside the filtered set
            ' after a reload.
            If ParentId > 0 Then
                MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144428399)), ParentId)
            End If

            If ServiceRegistry.GetRecordsForm10() IsNot Nothing Then
                ' When the other form exists and the lookup column of the new row holds 1, one
                ' value from the other form's focused row is copied into two columns.
                If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144427997))) = 1 Then
                    MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144117929)), ServiceRegistry.GetRecordsForm10().DataView.GetRowCellValue(ServiceRegistry.GetRecordsForm10().DataView.FocusedRowHandle, ServiceRegistry.GetRecordsForm10().DataView.Columns(CallerVerifier.GetString2(-1144249907))))
                    MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1143185990)), ServiceRegistry.GetRecordsForm10().DataView.GetRowCellValue(ServiceRegistry.GetRecordsForm10().DataView.FocusedRowHandle, ServiceRegistry.GetRecordsForm10().DataView.Columns(CallerVerifier.GetString2(-1144249907))))
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub RecordListForm19_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F3 opens the editor, F5 adds a row, F6 saves and F7 deletes, each through the same
        ' handler as its toolbar or menu item.
        If e.KeyCode = Keys.F3 Then
            OpenEditorMenuItem_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            ' Only text editors in columns whose Tag is an Integer are limited. Other columns keep
            ' their default length.
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                With CType(MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    Dim column As GridColumn = MainGridView.FocusedColumn
                    ' The column Tag goes to a Math method chosen by name through late binding,
                    ' and the integer result becomes the editor's MaxLength.
                    .MaxLength = CInt(NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {column.Tag}, Nothing, Nothing, Nothing))
                End With
            End If
        Catch ex As Exception
            ' A failure is shown for 10000 ms, with a fixed prefix before the message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Imports rows into the grid without saving them. Each record becomes a new grid row, and a
    ''' later Save writes them.
    ''' </summary>
    Private Sub LoadItem_ItemClick(ByVal sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles LoadItem.ItemClick
        Try
            Dim view As GridView = MainGridView
            ' The open edit is posted first, so appending rows does not discard it.
            view.CloseEditor()
            view.UpdateCurrentRow()
            Dim datareader As SqlDataReader
            Dim oledatareader As OleDbDataReader
            Dim count As Integer = 0
            Dim str As String
            ' DataAccess.IsDirty chooses the source: True reads through SqlClient, and False reads
            ' through OleDb with DataAccess2.
            If DataAccess.IsDirty = True Then
                str = CallerVerifier.GetString2(-1143158177)
                datareader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, str, True)
                Try
                    If datareader.HasRows Then
                        ' BeginUpdate stops repainting for each appended row. EndUpdate in Finally
                        ' restores it even if a read fails.
                        view.BeginUpdate()
                        Try
                            While datareader.Read()
                                view.AddNewRow()
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144428399)), datareader(CallerVerifier.GetString2(-1144428399)))
                                ' The lookup column takes a reader field with a different name.
                                ' Two grid columns receive the same reader field.
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144427997)), datareader(CallerVerifier.GetString2(-1144427983)))
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144117929)), datareader(CallerVerifier.GetString2(-1144249907)))
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1143185990)), datareader(CallerVerifier.GetString2(-1144249907)))
                                view.UpdateCurrentRow()
                                ' count goes up once per record read. For example, three records
                                ' append three rows, and the message reports 3.
                                count = count + 1
                            End While
                        Finally
                            view.EndUpdate()
                        End Try
                    End If
                Finally
                    ' Closed in Finally, so the reader is released even when adding rows throws.
                    datareader.Close()
                End Try
                datareader = Nothing
            Else
                str = CallerVerifier.GetString2(-1143157921)
                oledatareader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, str, True)
                Try
                    If oledatareader.HasRows Then
                        view.BeginUpdate()
                        Try
                            While oledatareader.Read()
                                view.AddNewRow()
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144428399)), oledatareader(CallerVerifier.GetString2(-1144428399)))
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144427997)), oledatareader(CallerVerifier.GetString2(-1144427983)))
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1144117929)), oledatareader(CallerVerifier.GetString2(-1144249907)))
                                view.SetRowCellValue(view.FocusedRowHandle, view.Columns(CallerVerifier.GetString2(-1143185990)), oledatareader(CallerVerifier.GetString2(-1144249907)))
                                view.UpdateCurrentRow()
                                count = count + 1
                            End While
                        Finally
                            view.EndUpdate()
                        End Try
                    End If
                Finally
                    oledatareader.Close()
                End Try
                oledatareader = Nothing
            End If
            ' The count is shown for 5000 ms. Reaching this line also reports 0 when the query
            ' returned no rows.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143144897)), count), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' The wait form stays up while the editor is found or built, and Finally closes it in both
    ''' cases.
    ''' </summary>
    Private Sub OpenEditorMenuItem_Click(sender As Object, e As EventArgs) Handles OpenEditorMenuItem.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' When ActivateOwnedForm returns False, a new DocumentEditorForm is opened for the
            ' focused row.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then
                Dim ept As New DocumentEditorForm(MainGridView, CallerVerifier.GetString2(-1143206711), MainGridView.FocusedRowHandle, False, Nothing, String.Empty, String.Empty, CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                ' Adding the editor as an owned form keeps it above this form and closes it when
                ' this form closes.
                AddOwnedForm(ept)
                ept.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
