' Shows one database table in an editable DevExpress grid, optionally narrowed to one of two key
' values given to the constructor, and writes edits and deletions back through GridHelper. The
' constructor stores the table, key field, focus value and key values. Load then reads the schema,
' builds the query, fills the grid, lays out columns, attaches a search lookup editor to each key
' column and hides the key column the caller fixed. Deleted keys wait in _deletedKeys until a
' save, and LoadData clears them, so a reload drops unsaved deletions. Closing offers to save,
' stores the window bounds and refreshes the caller's LookUpEdit if one was given.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm13
    ''' <summary>
    ''' Editor on the calling form that is refreshed after this form closes; Nothing skips that
    ''' refresh.
    ''' </summary>
    Private _sourceLookUp As LookUpEdit
    Private _tableName As String

    ''' <summary>
    ''' Only stores arguments and sets toolbar visibility; all data work waits for Load. An empty
    ''' caption keeps the designer's title. A focusValue equal to the fixed string tested in Load
    ''' selects no row.
    ''' </summary>
    Public Sub New(tableName As String, Optional keyField As String = "Id", Optional caption As String = "",
                   Optional focusValue As String = "-1", Optional showFindPanel As Boolean = True, Optional showAutoFilter As Boolean = True,
                   Optional reserved As Boolean = True, Optional sourceLookUp As LookUpEdit = Nothing, Optional firstKeyValue As String = "",
                   Optional secondKeyValue As String = "")
        InitializeComponent()
        _tableName = tableName
        _keyField = keyField

        If caption.Length > 0 Then
            Text = caption
        End If

        _sourceLookUp = sourceLookUp
        _focusValue = focusValue
        _firstKeyValue = firstKeyValue
        _secondKeyValue = secondKeyValue


        ' This only shows or hides the toolbar toggle; the grid's own find panel and filter row
        ' follow the toggles' Checked state, applied in Load.
        If showFindPanel = True Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter = True Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Runs only if FormClosing did not cancel. Bounds are saved before the lookup refresh, so a
    ''' failed refresh cannot lose them, and every error is swallowed so closing always completes.
    ''' </summary>
    Private Sub RecordEditorForm13_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try

            FormLauncher.SaveFormBounds(Me)

            If _sourceLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_sourceLookUp)
            End If

        Catch
        End Try

    End Sub

    Private Sub RecordEditorForm13_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Passing _deletedKeys means rows deleted but not yet saved also count as pending
            ' changes.
            If GridHelper.HasPendingChangesOrDeletions(GridView, _deletedKeys) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)


                ' No closes without saving, and Cancel keeps the form open.
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor posts the value still held by an open cell editor;
                    ' UpdateCurrentRow then validates the row, and if GridView_ValidateRow rejects
                    ' it the close is cancelled so the user can correct it. SaveChanges(False)
                    ' skips the reload, since the form is going away.
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow() Then SaveChanges(False) Else e.Cancel = True
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If
        Catch
        End Try
    End Sub

#Region "Properties"
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema; Load treats Fields being Nothing as a failed read.
    ''' It is also passed to the save.
    ''' </summary>
    Private _columnLists As ProcessingState.ColumnLists = Nothing

    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes _defaultValues and _blankValues.
    ''' </summary>
    Private _fieldNames As List(Of String) = New List(Of String)
    Private _keyField As String
    Private _focusValue As String
    ''' <summary>
    ''' Base select, kept apart from _querySql because the save receives it without the filter and
    ''' order.
    ''' </summary>
    Private _selectSql As String
    Private _querySql As String
    Private _whereSql As String
    Private _orderField As String
    ''' <summary>
    ''' One blank string per field name, handed to the save.
    ''' </summary>
    Private _defaultValues As List(Of String) = New List(Of String)
    Private _blankValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key values of rows removed from the grid, kept until the next save; LoadData empties the
    ''' list.
    ''' </summary>
    Private _deletedKeys As List(Of String) = New List(Of String)
#End Region

#Region "Lookups"
    ''' <summary>
    ''' Each repository item is created once and shared by every cell of the column it is assigned
    ''' to.
    ''' </summary>
    Private _firstLookUp As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    Private _secondLookUp As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit


    ''' <summary>
    ''' A non-empty value filters the query, prefills new rows and hides that key column. With both
    ''' set, the first key's filter replaces the second's, both columns are hidden and new rows get
    ''' both values.
    ''' </summary>
    Private _firstKeyValue As String
    Private _secondKeyValue As String

    ''' <summary>
    ''' Must run after LoadData and ApplyColumnLayout because it looks up grid columns by name; a
    ''' missing column throws, which is caught and shown as a 10000 ms (10 second) alert.
    ''' </summary>
    Private Sub InitializeLookUps()
        Try
            ' Query text is built from fixed fragments with DataAccess.DefaultBackgroundPath
            ' between them and a label from FormatLabelText, and stored in Tag so the bind call
            ' reads back the same text.
            _firstLookUp.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144214641) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144851318)


            GridHelper.BindSearchLookUpFromQuery(_firstLookUp, _firstLookUp.View, CStr(_firstLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), String.Empty, True)


            ' The item is registered with the grid control before a column uses it as its editor.
            GridControl.RepositoryItems.Add(_firstLookUp)

            GridView.Columns(CallerVerifier.GetString2(-1144647321)).ColumnEdit = _firstLookUp

            ' The popup list gets its own filter row and an always-visible find panel, separate
            ' from the main grid's settings.
            _firstLookUp.View.OptionsView.ShowAutoFilterRow = True

            _firstLookUp.View.OptionsFind.AlwaysVisible = True


            Dim fieldName As String

            ' DataAccess.IsDirty selects which of two field fragments goes into the second query,
            ' where it is used twice.
            If DataAccess.IsDirty Then

                fieldName = CallerVerifier.GetString2(-1144848860)
            Else
                fieldName = CallerVerifier.GetString2(-1144848873)
            End If

            _secondLookUp.Tag = CallerVerifier.GetString2(-1144848393) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144848498) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144848517) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144848571) & fieldName & CallerVerifier.GetString2(-1144848554) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144848498) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144848517) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                        CallerVerifier.GetString2(-1144848571) & fieldName & CallerVerifier.GetString2(-1144864167) &
                        DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144851318)


            GridHelper.BindSearchLookUpFromQuery(_secondLookUp, _secondLookUp.View, CStr(_secondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), String.Empty, True)


            GridControl.RepositoryItems.Add(_secondLookUp)

            GridView.Columns(CallerVerifier.GetString2(-1144402044)).ColumnEdit = _secondLookUp

            _secondLookUp.View.OptionsView.ShowAutoFilterRow = True

            _secondLookUp.View.OptionsFind.AlwaysVisible = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Works on the form's GridView field, not on the view argument. Example: only the second key
    ''' given hides the second column and widens the first to 150; only the first key given does the
    ''' reverse.
    ''' </summary>
    Private Sub ConfigureKeyColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' The column named here is also the query's order field and the first field passed to
            ' both lookup binds; it is always hidden.
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            If _secondKeyValue.Length > 0 Then

                GridView.Columns(CallerVerifier.GetString2(-1144402044)).Visible = False

                GridView.Columns(CallerVerifier.GetString2(-1144647321)).Width = 150

                ' Removing the column from the customization form stops the user from showing a
                ' fixed key column again.
                GridView.Columns(CallerVerifier.GetString2(-1144402044)).OptionsColumn.ShowInCustomizationForm = False
            End If

            If _firstKeyValue.Length > 0 Then

                GridView.Columns(CallerVerifier.GetString2(-1144647321)).Visible = False

                GridView.Columns(CallerVerifier.GetString2(-1144402044)).Width = 150

                GridView.Columns(CallerVerifier.GetString2(-1144647321)).OptionsColumn.ShowInCustomizationForm = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString(), 10000)
        End Try
    End Sub
#End Region

#Region "Form Events"

    Private Sub RecordEditorForm13_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' 650 and 600 are passed as the size arguments for the saved-bounds restore.
            FormLauncher.RestoreFormBounds(Me, 650, 600)

            _columnLists = DataAccess2.GetTableSchema(_tableName)

            If _columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

            ' Layout values for both key columns are stored in _columnLists before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144647321), CallerVerifier.GetString2(-1144676005), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144402044), CallerVerifier.GetString2(-1144864209), _columnLists)

            _selectSql = CallerVerifier.GetString2(-1144864256) & _tableName

            _whereSql = String.Empty
            _orderField = CallerVerifier.GetString2(-1144101327)

            ' The second key is checked first, so with both keys set the first key's clause
            ' overwrites it and only the first key filters.
            If _secondKeyValue.Length > 0 Then
                _whereSql = CallerVerifier.GetString2(-1144863747) & _secondKeyValue & CallerVerifier.GetString2(-1144100262)
            End If

            If _firstKeyValue.Length > 0 Then
                _whereSql = CallerVerifier.GetString2(-1144863802) & _firstKeyValue & CallerVerifier.GetString2(-1144100262)
            End If

            ' With neither key given _whereSql stays empty and the query is just the select plus
            ' the order field.
            _querySql = DataAccess.JoinNonEmpty(_selectSql, _whereSql, _orderField)

            LoadData()

            GridHelper.ApplyColumnLayout(GridView, _columnLists, _fieldNames)

            ' Placed after ApplyColumnLayout because _fieldNames is only filled there.
            _defaultValues = DataAccess.CreateBlankStrings(_fieldNames.Count)
            _blankValues = DataAccess.CreateBlankStrings(_fieldNames.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' Both handlers ignore their arguments, so calling them with Nothing applies the
            ' toggles' initial Checked state to the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            InitializeLookUps()

            ConfigureKeyColumns(GridView)

            ' Forces the grid to build its rows now, so FocusRowByValue can find the row before
            ' the form is shown.
            GridControl.ForceInitialize()

            If _focusValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(GridView, _focusValue, _keyField)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        Finally
            ' In Finally so the form and bar texts are translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Used both by Load and by Refresh. Clearing _deletedKeys before refetching keeps keys of rows
    ''' that reappear from going out with the next save. Errors are swallowed and leave the old
    ''' DataSource in place; Finally always closes the wait form.
    ''' </summary>
    Private Sub LoadData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            _deletedKeys.Clear()

            GridControl.DataSource = DataAccess2.FillDataTable(_querySql, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes deletes; No, Cancel and the default second button all leave the rows alone.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, _deletedKeys, _keyField)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Handles two toolbar items; both open the grid's print preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AllowFindPanel and AlwaysVisible are switched together, and the panel is shown or hidden
        ' explicitly so the change is visible at once.
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True

            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False

            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        ' Posts the open cell editor first; the save runs only if the current row passes
        ' validation, and reloads afterwards.
        GridView.CloseEditor()

        If GridView.UpdateCurrentRow() Then SaveChanges(True)

    End Sub

    Private Sub SaveChanges(reload As Boolean)
        Try
            ' The reload and the refresh flag on the form from ServiceRegistry happen only when
            ' the helper returns True; any exception is swallowed, so a failed save leaves the
            ' grid unchanged.
            If GridHelper.SaveModifiedGridRows(Me, GridView, _tableName, _selectSql, _keyField, _columnLists, _fieldNames, _defaultValues, _deletedKeys, Nothing, Nothing, False) Then
                If reload Then LoadData()
                ServiceRegistry.GetRecordEditForm5().MarkRefreshPending()
            End If
        Catch
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's default error message for a row that fails validation.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Marks the row invalid when the first key column is empty, which also blocks the save
            ' and closing paths that call UpdateCurrentRow.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144647321), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144647321), e, True)
        Catch
        End Try
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only the Delete key acts; it asks the same confirmation as the toolbar delete.
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            GridHelper.CollectAndDeleteSelectedRows(GridView, _deletedKeys, _keyField)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub FindMenuItem_Click(sender As Object, e As EventArgs) Handles FindMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            ' Hidden key columns cannot be typed in, so new rows get the fixed key values here and
            ' fall inside the current filter.
            If _firstKeyValue.Length > 0 Then
                GridView.SetRowCellValue(e.RowHandle,
                                         GridView.Columns(CallerVerifier.GetString2(-1144647321)),
                                         _firstKeyValue)
            End If

            If _secondKeyValue.Length > 0 Then
                GridView.SetRowCellValue(e.RowHandle,
                                         GridView.Columns(CallerVerifier.GetString2(-1144402044)),
                                         _secondKeyValue)
            End If
        Catch
        End Try
    End Sub

    Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.ShownEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144647321) Or
             view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144402044) Then

            ' Runs each time a key column's editor opens: rebuilds the popup's columns, hides its
            ' first column and best-fits the rest, resizing the popup.
            If TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = CType(view.ActiveEditor, SearchLookUpEdit)

                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        End If

    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            ' CInt of the focused row's first key value; an empty or non-numeric cell throws, the
            ' error is swallowed and nothing opens.
            FormLauncher.OpenGridDetail(Me,
                               CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle,
                                    GridView.Columns(CallerVerifier.GetString2(-1144647321)))),
                               Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Catch
        End Try
    End Sub

    Private Sub OpenByCodeMenuItem_Click(sender As Object, e As EventArgs) Handles OpenByCodeMenuItem.Click
        Try
            ' Same pattern with the second key column; a value CInt cannot convert opens nothing.
            FormLauncher.ShowGridExportDialog(Me,
                           CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle,
                                                         GridView.Columns(CallerVerifier.GetString2(-1144402044)))),
                           Nothing, String.Empty, Nothing, False, Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub RecordEditorForm13_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The three checks are independent: F5 adds a row, F6 saves and F7 asks to delete.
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

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        Try
            ' Joins the first key column's values from all rows with a fixed separator, and the
            ' result is wrapped in fixed text for the preview call.
            Dim joinedValues As String = GridHelper.JoinAllRowValues(GridView, CallerVerifier.GetString2(-1144647321), CallerVerifier.GetString2(-1144066343))
            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144675617)), CallerVerifier.GetString2(-1144675730) & joinedValues & CallerVerifier.GetString2(-1144051193), False, False, False, False, True)
        Catch
        End Try
    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        ' The toolbar item reuses the context-menu handler, so both give the same preview.
        ExportMenuItem_Click(Nothing, Nothing)
    End Sub

#End Region

End Class
