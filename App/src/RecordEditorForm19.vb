' Hosts an editable DevExpress grid over one database table. On load the form reads the table's
' schema, builds a select query from fixed parts plus an optional parentValue filter, fills the
' grid and lays out its columns. Edits stay in the grid, and removed keys collect in deletedRows.
' The save path hands the grid, the schema and that list to GridHelper.SaveModifiedGridRows, then
' reloads and flags another form for refresh. A search lookup editor is attached to one column.
' When parentValue is set, a second column is hidden and prefilled on new rows, and closing checks
' for pending changes first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.BandedGrid

''' <summary>
''' The constructor stores the arguments and Load completes the setup. The save, refresh, delete and
''' close handlers then read the fields Load filled.
''' </summary>
Public NotInheritable Class RecordEditorForm19
    ''' <summary>
    ''' Optional lookup editor supplied by the caller. When present, it is passed to
    ''' GridHelper.RefreshLookUpValue after the form closes, so it can pick up rows edited here.
    ''' </summary>
    Private linkedLookUp As LookUpEdit
    ''' <summary>
    ''' نام جدولی که اطلاعات اصلی در آن ذخیره می شود
    ''' </summary>
    ''' <remarks></remarks>
    Private tableName As String
    ''' <summary>
    ''' تنظیمات مربوط به نمایش گرید اصلی را در خود ذخیره می کند
    ''' </summary>
    ''' <remarks></remarks>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout in Load. Its Count sizes both blank lists, and it is
    ''' passed to the save helper, so it must be populated before any save.
    ''' </summary>
    Private layoutColumns As List(Of String) = New List(Of String)
    ''' <summary>
    ''' نام سلول اصلی شناسه در جدول اصلی
    ''' </summary>
    ''' <remarks></remarks>
    Private keyFieldName As String
    ''' <summary>
    ''' Key value to focus after loading. It comes from the RefreshConditions argument, whose
    ''' default is "-1". Load compares it with a fixed string to decide whether FocusRowByValue
    ''' runs.
    ''' </summary>
    Private focusValue As String
    ''' <summary>
    ''' sourceTable, whereClause and orderField are set in Load and joined by
    ''' DataAccess.JoinNonEmpty into selectQuery. sourceTable is also handed to the save helper.
    ''' </summary>
    Private sourceTable As String
    ''' <summary>
    ''' The statement run by every reload. It is built once in Load, so changing whereClause later
    ''' has no effect unless the query is rebuilt.
    ''' </summary>
    Private selectQuery As String
    Private whereClause As String
    Private orderField As String
    ''' <summary>
    ''' Lists created in Load, sized by the layout column count. Only blankValues is passed to
    ''' SaveModifiedGridRows.
    ''' </summary>
    Private blankValues As List(Of String) = New List(Of String)
    Private blankValues2 As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed through the delete handlers. The list is shared by
    ''' CollectAndDeleteSelectedRows, HasPendingChangesOrDeletions and SaveModifiedGridRows. Every
    ''' reload clears it, so keys from replaced data are not sent with a fresh data set.
    ''' </summary>
    Private deletedRows As List(Of String) = New List(Of String)
    ''' <summary>
    ''' One repository item reused for the lookup column. method_search stores its query text in Tag
    ''' and binds it from there.
    ''' </summary>
    Private searchLookUpItem As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit()
    ''' <summary>
    ''' Copied from the rdlFolderName argument. A non-empty value filters the query, hides one
    ''' column and prefills that column on new rows. It must not be Nothing, because several methods
    ''' read its Length.
    ''' </summary>
    Private parentValue As String

    ''' <param name="infoTable">نام جدول اصلی که اطلاعات در آن ذخیره می شود</param>
    ''' <param name="uniqueField">نام سلول یکتا جدول که غالبا Id می باشد</param>
    ''' <param name="page_tittle">عنوان فرم</param>
    ''' <param name="enableConditions">فعال بودن چک باکس جستجو</param>
    ''' <param name="enableAutofilter">فعال بودن چک باکس فیلتر</param>
    ''' <param name="joinedLookUp">در صورت داشتن lloked up این set باید شود</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal infoTable As String, Optional ByVal uniqueField As String = "Id", Optional ByVal page_tittle As String = "", Optional ByVal RefreshConditions As String = "-1", Optional ByVal enableConditions As Boolean = True, Optional ByVal enableAutofilter As Boolean = True, Optional ByVal show_print As Boolean = True, Optional ByVal joinedLookUp As LookUpEdit = Nothing, Optional ByVal rdlFolderName As String = "")
        InitializeComponent()
        Me.tableName = infoTable
        Me.keyFieldName = uniqueField
        ' An empty title keeps the designer's form text.
        If page_tittle.Length > 0 Then Me.Text = page_tittle
        Me.linkedLookUp = joinedLookUp
        Me.focusValue = RefreshConditions
        Me.parentValue = rdlFolderName
        ' These settings only show or hide the toggle buttons. Load applies the buttons' Checked
        ' state to the find panel and the filter row.
        If enableConditions Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If enableAutofilter Then
            Me.AutoFilterRowItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterRowItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Runs once closing has been allowed. It saves the window bounds, then refreshes the caller's
    ''' lookup so newly saved rows can appear there.
    ''' </summary>
    Private Sub RecordEditorForm19_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If Me.linkedLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(Me.linkedLookUp)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Asks about unsaved grid edits or pending deletions. Yes commits the open editor and the
    ''' current row, then saves without reloading. Cancel keeps the form open, and No closes it
    ''' without saving.
    ''' </summary>
    Private Sub RecordEditorForm19_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView, deletedRows) Then


                ' Button2 is the default, so pressing Enter answers No.
                Dim ms As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If ms = System.Windows.Forms.DialogResult.Yes Then
                    Me.GridView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, for example
                    ' when a required column is empty. The close is then cancelled so the user can
                    ' correct it.
                    If Me.GridView.UpdateCurrentRow Then
                        SaveNewDataFromGrid(False)
                    Else
                        e.Cancel = True
                    End If

                ElseIf ms = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the lookup query by joining fixed pieces with DataAccess.DefaultBackgroundPath and
    ''' one formatted label, and stores the result in Tag. It then binds the item to that query with
    ''' two field names, the first also used as the sort field. It registers the item with the grid
    ''' and assigns it to the lookup column. The grid must already have its columns, because the
    ''' column is indexed by name.
    ''' </summary>
    Private Sub method_search()
        Try
            searchLookUpItem.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144214641) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144675940)
            GridHelper.BindSearchLookUpFromQuery(searchLookUpItem, searchLookUpItem.View, CStr(searchLookUpItem.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), String.Empty, True)
            ' Adding the item to RepositoryItems puts it in the grid's collection, so the column's
            ' ColumnEdit can refer to it.
            Me.GridControl.RepositoryItems.Add(searchLookUpItem)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144446526)).ColumnEdit = searchLookUpItem
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Works on Me.GridView whatever view is passed in. It hides the sort-field column and widens
    ''' the lookup column to 150 pixels. When parentValue is set, it also hides the parent column
    ''' and drops it from the customization form, so users cannot bring it back.
    ''' </summary>
    Private Sub private_SearchLookUpLoadGrid(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.GridView.Columns(CallerVerifier.GetString2(-1144446526)).Width = 150
            If parentValue.Length > 0 Then
                Me.GridView.Columns(CallerVerifier.GetString2(-1144211546)).Visible = False
                Me.GridView.Columns(CallerVerifier.GetString2(-1144211546)).OptionsColumn.ShowInCustomizationForm = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The order of steps matters: schema first, then query and data, then the column layout from
    ''' that schema, then blank lists sized to the layout. Find and filter state, the lookup editor
    ''' and row focus come last. Errors show a ten-second alert, and the form is translated in every
    ''' case.
    ''' </summary>
    Private Sub RecordEditorForm19_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 650, 600)

            columnLists = DataAccess2.GetTableSchema(tableName)
            ' Execution continues past Close, so the remaining steps still run with this schema.
            If columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Writes a layout value for the lookup column into columnLists before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144446526), CallerVerifier.GetString2(-1144676005), columnLists)

            sourceTable = CallerVerifier.GetString2(-1144676042)
            whereClause = String.Empty
            orderField = CallerVerifier.GetString2(-1144101327)
            If parentValue.Length > 0 Then
                ' Example: with parentValue "12", whereClause is the first fixed piece, then 12,
                ' then the closing piece. With an empty parentValue, the filter is left out.
                whereClause = CallerVerifier.GetString2(-1144675600) & parentValue & CallerVerifier.GetString2(-1144100262)
            End If
            selectQuery = DataAccess.JoinNonEmpty(sourceTable, whereClause, orderField)
            refresh_grid_data()

            ' بارگذاری اطلاعات در گرید اصلی
            GridHelper.ApplyColumnLayout(Me.GridView, columnLists, layoutColumns)
            ' Both lists depend on layoutColumns.Count, so they must be created after
            ' ApplyColumnLayout.
            blankValues = DataAccess.CreateBlankStrings(layoutColumns.Count)
            blankValues2 = DataAccess.CreateBlankStrings(layoutColumns.Count)
            Me.GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers directly applies the buttons' current Checked state at
            ' startup.
            barItem_conditions(Nothing, Nothing)
            barItem_autofilter(Nothing, Nothing)

            Me.method_search()
            private_SearchLookUpLoadGrid(Me.GridView)
            ' Forces the grid to initialize its view before FocusRowByValue looks for the key.
            Me.GridControl.ForceInitialize()

            If Me.focusValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.GridView, Me.focusValue, Me.keyFieldName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub


    Private Sub barItem_refresh(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        refresh_grid_data()
    End Sub

    ''' <summary>
    ''' Shows a wait form while the query runs and closes it in Finally, so it also disappears on
    ''' error. deletedRows is cleared first because pending deletions refer to rows of the data
    ''' source being replaced.
    ''' </summary>
    Private Sub refresh_grid_data()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedRows.Clear()
            Me.GridControl.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Only an explicit Yes proceeds; No and Cancel both return. The selected rows' keys are added
    ''' to deletedRows, which the save path later passes to SaveModifiedGridRows.
    ''' </summary>
    Private Sub barItem_delete(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then

                Return

            End If
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, deletedRows, keyFieldName)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both the print and the print preview items open the preview.
    ''' </summary>
    Private Sub barItem_print(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' When checked, the find panel is enabled, kept visible and shown. When unchecked, it is
    ''' disabled and hidden.
    ''' </summary>
    Private Sub barItem_conditions(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' اگر گزینه شرایط جستجو برای جدول اصلی فعال بود
        If Me.FindPanelItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If

    End Sub
    Private Sub barItem_autofilter(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor pushes the value being typed into the row. UpdateCurrentRow then runs
    ''' ValidateRow, and the save happens only if the row is accepted.
    ''' </summary>
    Private Sub barItem_save(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow Then
            SaveNewDataFromGrid(True)
        End If
    End Sub
    ''' <summary>
    ''' Passes the table, key, schema, layout, blank values and pending deletions to the save
    ''' helper. On success it reloads only when asked, which lets the closing path skip the reload.
    ''' Either way, it then marks another form as needing a refresh.
    ''' </summary>
    Private Sub SaveNewDataFromGrid(ByVal refresh_data As Boolean)

        Try
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView, tableName, sourceTable, keyFieldName, columnLists, layoutColumns, blankValues, deletedRows, Nothing, Nothing, False) Then


                If refresh_data Then
                    refresh_grid_data()
                End If

                ServiceRegistry.GetRecordEditForm5().MarkRefreshPending()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With NoAction, a rejected row produces no prompt, and UpdateCurrentRow reports False to the
    ''' save and closing paths.
    ''' </summary>
    Private Sub gridView_cms_isDeleted_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the default message box
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Requires both the parent column and the lookup column to be filled, passing True as the last
    ''' argument to each check.
    ''' </summary>
    Private Sub gridView_cms_isDeleted_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try


            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144211546), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144446526), e, True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Capture Delete key pressing event in order to delete the selected rows after confirmation.
    ''' </summary>
    Private Sub forwKeyPressEvent(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' Uses the same confirmation and the same deletion call as the delete button, but is
        ' reached from the Delete key on the grid.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Return
            End If
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, deletedRows, keyFieldName)
        End If
    End Sub
    ''' <summary>
    ''' Context menu entries call the toolbar handlers, so both paths share the same confirmation
    ''' and validation.
    ''' </summary>
    Private Sub method_saveGridRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        barItem_save(Nothing, Nothing)
    End Sub
    Private Sub method_deleteGridRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        barItem_delete(Nothing, Nothing)
    End Sub
    Private Sub method_addNewRow(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        ' AddNewRow raises InitNewRow, which prefills the parent column.
        Me.GridView.AddNewRow()
    End Sub
    Private Sub method_selectAllRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.GridView.SelectAll()
    End Sub
    Private Sub method_clearSelectioRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub
    Private Sub method_addNewRecord(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.GridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' Fills the parent column of each new row with parentValue. The row then passes the
    ''' ValidateRow check and matches the query's filter after a reload.
    ''' </summary>
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            If parentValue.Length > 0 Then
                Me.GridView.SetRowCellValue(e.RowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144211546)), parentValue)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Code that executes on open of a Cell Editor.
    ''' </summary>
    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.ShownEditor
        ' For the lookup column only: the popup's columns are rebuilt each time the editor opens.
        ' The first column is hidden, and the widths are fitted so the popup resizes to its
        ' content.
        Dim grid_view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If grid_view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144446526) AndAlso TypeOf grid_view.ActiveEditor Is SearchLookUpEdit Then
            Dim searchLookup As DevExpress.XtraEditors.SearchLookUpEdit = grid_view.ActiveEditor
            searchLookup.Properties.PopulateViewColumns()
            searchLookup.Properties.View.Columns(0).Visible = False
            searchLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            searchLookup.Properties.View.BestFitColumns()
        End If

        Try
            ' Columns whose Tag is an Integer get a length limit. The Tag goes to a Math member,
            ' named by a fixed string, through late binding, and the result becomes the editor's
            ' MaxLength.
            If TypeOf Me.GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.GridView.ActiveEditor Is TextEdit Then
                Dim condition As RepositoryItemTextEdit = DirectCast(Me.GridView.ActiveEditor, TextEdit).Properties
                condition.MaxLength = Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {Me.GridView.FocusedColumn.Tag}, Nothing, Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub
    Private Sub method_showClassInfo(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenRecordMenuItem.Click
        Try
            ' Reads the lookup column's value on the focused row as an Integer and opens the
            ' detail form for it. An empty or non-numeric value throws before the form opens.
            Dim classid As Integer = Me.GridView.GetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144446526)))
            FormLauncher.OpenGridDetail(Me, classid, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Catch ex As Exception

        End Try
    End Sub
#Region "keyboard"
    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, through the same handlers as the toolbar.
    ''' </summary>
    Private Sub method_keyboardShortcutKey(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            method_addNewRecord(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            barItem_save(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            barItem_delete(Nothing, Nothing)
        End If

    End Sub
#End Region
#Region "tbl_sys_student_mastery"
    ''' <summary>
    ''' Joins every row's lookup-column value with a fixed separator. It places that list between
    ''' two fixed pieces in the text passed to OpenPrintPreview, with a translated title.
    ''' </summary>
    Private Sub ReportMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportMenuItem.Click
        Try
            Dim strList As String = GridHelper.JoinAllRowValues(Me.GridView, CallerVerifier.GetString2(-1144446526), CallerVerifier.GetString2(-1144066343))
            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144675617)), CallerVerifier.GetString2(-1144675730) & strList & CallerVerifier.GetString2(-1144051193), False, False, False, False, True)
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The toolbar item OpenRecordItem runs the report, not the record detail form.
    ''' </summary>
    Private Sub barItem_report(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenRecordItem.ItemClick
        ReportMenuItem_Click(Nothing, Nothing)
    End Sub


End Class
