Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Grid window over one table, named by _specificKey. Edits stay in the grid until saved. Deletions
''' are held as keys in _selectedKeyFlds until the next save or reload.
''' </summary>
Public NotInheritable Class RecordListForm20
    ''' <summary>
    ''' Used as the table name in every SELECT and as the key for loading the column schema.
    ''' </summary>
    Private _specificKey As String = "-1144214960"
    Private _spNameEdit As LookUpEdit
    Private _callingGrid As ProcessingState.ColumnLists = Nothing
    Private _keyFld As String
    Private _title As String
    Private _dlRowKey As String
    Private _isService As String
    Private _superKeyVal As String
    Private _spName As String
    Private _spParamsDef As String
    Private _spParamsDefDef As String
    Private _spKeyField As String
    Private _selectedKeyFlds As List(Of String) = New List(Of String)
    Private _selectedFieldsList1 As List(Of String) = New List(Of String)
    Private _selectedFieldsList2 As List(Of String) = New List(Of String)
    Private _selectedFieldsList3 As List(Of String) = New List(Of String)
    Private _sepAllowSort As List(Of String) = New List(Of String)
    Private _sepAllowFilter As List(Of String) = New List(Of String)
    Private _codeRepositoryItemLookUpEdit As RepositoryItemLookUpEdit
    Private _originalLastRowCount As Integer = 0
    Private _isDirtyFlagSet As Boolean = False
    Private _specialColumnsSum As List(Of String) = New List(Of String)
    Private _txtRepositoryItemTextEdit1 As RepositoryItemTextEdit
    Private _isClosing As Boolean = False

    ''' <summary>
    ''' isService is a key value. If it is not "-1", the row with that value in keyFld gets focus
    ''' after loading.
    ''' </summary>
    Public Sub New(Optional keyFld As String = "Id", Optional title As String = "", Optional dlRowKey As String = "", Optional isService As String = "-1",
                   Optional allowFindReplace As Boolean = True, Optional allowAutoFilter As Boolean = True,
                   Optional allowNew As Boolean = True, Optional spNameEdit As LookUpEdit = Nothing, Optional codeRepositoryItemLookUpEdit As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        _keyFld = keyFld
        If title.Length > 0 Then
            Me.Text = title
        End If

        _spNameEdit = spNameEdit
        _codeRepositoryItemLookUpEdit = codeRepositoryItemLookUpEdit
        _isService = isService
        _dlRowKey = dlRowKey
        If allowFindReplace Then
            BarCheckItem2.Visibility = BarItemVisibility.Always
        Else
            BarCheckItem2.Visibility = BarItemVisibility.Never
        End If

        If allowAutoFilter Then
            BarCheckItem3.Visibility = BarItemVisibility.Always
        Else
            BarCheckItem3.Visibility = BarItemVisibility.Never
        End If
    End Sub

#Region " Methods & Functions "

    ''' <summary>
    ''' Runs only after a save has succeeded. It refreshes the caller's lookup so that it sees the
    ''' rows saved here.
    ''' </summary>
    Private Sub RecordListForm20_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _isDirtyFlagSet Then
            If _spNameEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_spNameEdit)
                Dim retVal As Boolean = GridHelper.ValidateLookUpEdit(_spNameEdit, String.Empty, False, False)
                ' The caller's value no longer validates, and the grid now has more rows than at
                ' load. In that case the highest key, the newest saved row, is selected in the
                ' caller's lookup.
                If (Not retVal) And (Me.GridView1.DataRowCount > _originalLastRowCount) Then
                    _spNameEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & _keyFld & ") FROM " & _specificKey)
                End If
            End If
            If _codeRepositoryItemLookUpEdit IsNot Nothing Then
                GridHelper.InitLookUpRepository(_codeRepositoryItemLookUpEdit)
            End If
        End If
    End Sub

    Private Sub RecordListForm20_ShowData()
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecordListForm20_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _isClosing Then
                Return
            End If
            ' Asks only when edits or deletions are pending. Cancel keeps the form open; No closes
            ' it without saving.
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView1, _selectedKeyFlds) Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate("Do you want to save changes?"), TranslationModule.Translate("Data Has Been Modified"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case Windows.Forms.DialogResult.Yes
                        ' Commits the open cell editor and validates the row. The save runs only
                        ' if that row is accepted.
                        Me.GridView1.CloseEditor()
                        If Me.GridView1.UpdateCurrentRow() Then
                            ' No reload, since the form is about to close.
                            SaveData(False)
                            If GridHelper.HasPendingChangesOrDeletions(Me.GridView1, _selectedKeyFlds) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch
        End Try
    End Sub

    Private Sub SetSpecialColumnStyles(view As GridView)
        Try
            ' Each column is looked up by name and must exist in the SELECT * result. A missing
            ' name throws, and the Catch skips every later step.
            Me.GridView1.Columns("Id").Visible = False
            Me.GridView1.Columns("PrintName").Width = 100
            Me.GridView1.Columns("Name").Width = 240
            Me.GridView1.Columns("OpenBalance").Width = 90
            Me.GridView1.Columns("Amount").Width = 60
            Me.GridView1.Columns("DisplayOnlyOneSummary").Width = 60
            Me.GridView1.Columns("DisplayCurrentBalance").Width = 60

            ' Added to RepositoryItems so the grid owns the editor and disposes it with the
            ' control.
            _txtRepositoryItemTextEdit1 = GridHelper.CreatePrecisionTextEdit(2, 2)
            Me.GridControl1.RepositoryItems.Add(_txtRepositoryItemTextEdit1)
            Me.GridView1.Columns("Amount").ColumnEdit = _txtRepositoryItemTextEdit1

            GridHelper.FormatNumericColumnDecimals(Me.GridView1, "Amount", 2)
            ' Amount cannot be typed into. Reset Amount (ResetAmount) changes it by setting 0.0 on
            ' the selected rows.
            Me.GridView1.Columns("Amount").OptionsColumn.AllowEdit = False
        Catch
        End Try
    End Sub

    Private Sub SetAllowAutoFilter(allow As Boolean)
        Try
            ' Leaves column editability unchanged until the main menu is configured.
            If Not MainMenuHelper.IsConfigured Then
                Return
            End If
            AppHelper.ToggleColumnEditable(Me.GridView1, "Name", allow, MainMenuHelper.NameColumnEditable)
            AppHelper.ToggleColumnEditable(Me.GridView1, "OpenBalance", allow, MainMenuHelper.FeatureTwelveEnabled)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordListForm20_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Without module access the form closes. _isClosing is set first so FormClosing skips
            ' the save prompt.
            If Not MainMenuHelper.IsFeatureAllowed(1, "YearlySummary") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(
                    TranslationModule.Translate("You are not allowed to access this module please contact system administrator ") &
                    CStr(1) & " request Time:" & AppHelper.AppInfo, TranslationModule.Translate("Access Denied"),
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                _isClosing = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 660, 700)
            _callingGrid = DataAccess2.GetTableSchema(_specificKey)
            ' Fields is Nothing when the schema could not be loaded.
            If _callingGrid.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("The module settings could not be loaded, please contact system administrator"), TranslationModule.Translate("Access Denied"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            GridHelper.SetColumnLayoutValue("PrintName", "Print Name", _callingGrid)
            GridHelper.SetColumnLayoutValue("Name", "Name", _callingGrid)
            GridHelper.SetColumnLayoutValue("Amount", "Amount", _callingGrid)
            GridHelper.SetColumnLayoutValue("OpenBalance", "Open Balance", _callingGrid)
            GridHelper.SetColumnLayoutValue("DisplayOnlyOneSummary", "Only One Summary", _callingGrid)
            GridHelper.SetColumnLayoutValue("DisplayCurrentBalance", "Current Balance", _callingGrid)

            _spName = "SELECT * FROM " & _specificKey
            _spParamsDef = String.Empty
            _spKeyField = "Id"
            _spParamsDefDef = DataAccess.JoinNonEmpty(_spName, _spParamsDef, _spKeyField)
            RefreshGridData()
            ' Baseline row count. FormClosed compares against it to detect rows added in this
            ' window.
            _originalLastRowCount = Me.GridView1.DataRowCount

            GridHelper.ApplyColumnLayout(Me.GridView1, _callingGrid, _selectedFieldsList1)
            ' One blank entry per field, so both lists stay index-aligned with
            ' _selectedFieldsList1. This must run after ApplyColumnLayout fills that list.
            _sepAllowSort = DataAccess.CreateBlankStrings(_selectedFieldsList1.Count)
            _sepAllowFilter = DataAccess.CreateBlankStrings(_selectedFieldsList1.Count)
            Me.GridView1.OptionsView.ColumnAutoWidth = True
            ' Called directly because CheckedChanged does not fire for the initial check state.
            ' Neither handler reads sender or e.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarCheckItem3_CheckedChanged(Nothing, Nothing)
            SetSpecialColumnStyles(Me.GridView1)
            GridControl1.ForceInitialize()
            If _isService <> "-1" Then
                GridHelper.FocusRowByValue(Me.GridView1, _isService, _keyFld)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' In Finally so column editability and translation are applied even when loading
            ' throws.
            Me.SetAllowAutoFilter(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

    Private Sub RefreshGridData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Pending deletion keys refer to rows of the old data source, so they are dropped when
            ' the data is replaced.
            Dim table As DataTable = DataAccess2.FillDataTable(_spParamsDefDef, "MainConnection")
            ' A failed fill gives Nothing; the grid then keeps its rows and their pending deletions.
            If table Is Nothing Then Exit Sub
            Me.GridControl1.DataSource = table
            _selectedKeyFlds.Clear()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' Focus is restored by row handle, not by key. After a reload the same position may
            ' hold a different record.
            Dim key As Integer = Me.GridView1.FocusedRowHandle
            RefreshGridData()
            Me.GridView1.FocusedRowHandle = key
            Me.GridView1.MakeRowVisible(Me.GridView1.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Are you sure you want to delete selected line(s)?"),
            TranslationModule.Translate("Delete Lines"),
            MessageBoxButtons.YesNoCancel,
            MessageBoxIcon.Question,
            MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Collects the keys of the selected rows into _selectedKeyFlds. The database changes
            ' only on the next save.
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView1, _selectedKeyFlds, _keyFld)
        Catch
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick, BarButtonItem6.ItemClick
        Me.GridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Wired to BarCheckItem2. When checked, the find panel is both allowed and pinned open.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged
        If BarCheckItem2.Checked Then
            Me.GridView1.OptionsFind.AllowFindPanel = True
            Me.GridView1.OptionsFind.AlwaysVisible = True
            Me.GridView1.ShowFindPanel()
        Else
            Me.GridView1.OptionsFind.AllowFindPanel = False
            Me.GridView1.OptionsFind.AlwaysVisible = False
            Me.GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        Me.GridView1.OptionsView.ShowAutoFilterRow = BarCheckItem3.Checked
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Me.GridView1.CloseEditor()
        If Me.GridView1.UpdateCurrentRow() Then
            SaveData(True)
        End If
    End Sub

    Private Sub SaveData(refreshData As Boolean)
        Try
            ' Disabled so a second click cannot start a parallel save. It is re-enabled in Finally
            ' even if the save throws.
            BarButtonItem3.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me,
                            Me.GridView1,
                            _specificKey,
                            _spName,
                            _keyFld,
                            _callingGrid,
                            _selectedFieldsList1,
                            _sepAllowSort,
                            _selectedKeyFlds,
                            Nothing,
                            Nothing,
                            False) Then
                ' Tells FormClosed to refresh the caller's lookup controls.
                _isDirtyFlagSet = True
                If refreshData Then
                    ' Reloads through the Refresh handler so focus stays at the same row position.
                    BarButtonItem2_ItemClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            BarButtonItem3.Enabled = True
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged


    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' NoAction stops the grid's own error dialog when ValidateRow rejects a row. The user
        ' stays on the row.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, "Name", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "PrintName", e, True)

            ' Amount is required even though it is read-only in the grid.
            GridHelper.ValidateColumnNotEmpty(view, "Amount", e, True)


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Any answer other than Yes, including Cancel, leaves the rows in place.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Are you sure you want to delete selected line(s)?"),
            TranslationModule.Translate("Delete Lines"),
            MessageBoxButtons.YesNoCancel,
            MessageBoxIcon.Question,
            MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView1, _selectedKeyFlds, _keyFld)
        End If
    End Sub

    Private Sub BarButtonItem3_ItemClick_1(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        BarButtonItem3_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        BarButtonItem1_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        Me.GridView1.AddNewRow()
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        Me.GridView1.SelectAll()
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As EventArgs) Handles UnselectAllToolStripMenuItem.Click
        Me.GridView1.ClearSelection()
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick

    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView1.InitNewRow
    End Sub

    Private Sub RecordListForm20_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            BarButtonItem5_ItemClick(Nothing, Nothing)
        End If
        ' F6 and F7 reuse the button handlers, so save validation and the delete confirmation
        ' apply the same way.
        If e.KeyCode = Keys.F6 Then
            BarButtonItem3_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            BarButtonItem1_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub ShowEditorByDoubleClick_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' An Id of DBNull marks a row not yet saved, which has no record to open.
        If Me.GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, Me.GridView1.Columns("Id")) Is DBNull.Value Then
            Return
        End If
        FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, Me.GridView1.Columns("Id"))), Me.GridControl1, String.Empty, Nothing, False, Nothing, Me.GridView1, Nothing, "Id", Nothing)
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ShowEditorByDoubleClick_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub ResetAmount()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim _Column = Me.GridView1.Columns.ColumnByFieldName("Amount")
            ' Batches repaints over the loop. EndUpdate sits in Finally so the grid is never left
            ' locked.
            GridControl1.BeginUpdate()

            Dim _selectedRows = Me.GridView1.GetSelectedRows()
            For Each r As Integer In _selectedRows
                Me.GridView1.SetRowCellValue(r, _Column, 0.0)
            Next

        Catch ex As Exception
        Finally
            GridControl1.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick_2(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            ' A row without an Id makes CInt throw. The Catch then ends the call without showing a
            ' report.
            Dim key As Integer = CInt(Me.GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "Id"))
            ' The filter is the key as text, e.g. key 42 gives "Id = 42".
            FormLauncher.ShowReportOptions(Me, String.Empty, "RecordReport", "Id = " & CStr(key), False, False, False, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReportToolStripMenuItem.Click
        BarButtonItem1_ItemClick_2(Nothing, Nothing)
    End Sub

    Private Sub ResetAmountToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetAmountToolStripMenuItem.Click
        ResetAmount()
    End Sub

    ''' <summary>
    ''' Sets the Boolean column columnName to colFlag on every selected row. Both the check and
    ''' uncheck menu items use it. Changes stay in the grid until saved.
    ''' </summary>
    Private Sub SetSelectedRowsFlag(ByVal columnName As String, ByVal colFlag As Boolean)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim _Column = Me.GridView1.Columns.ColumnByFieldName(columnName)
            GridControl1.BeginUpdate()

            Dim _selectedRows = Me.GridView1.GetSelectedRows()
            For Each r As Integer In _selectedRows
                Me.GridView1.SetRowCellValue(r, _Column, colFlag)
            Next

        Catch ex As Exception
        Finally
            GridControl1.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub addAllOnlyCurrentDetail(ByVal sender As Object, ByVal e As EventArgs) Handles CheckDetailToolStripMenuItem.Click
        SetSelectedRowsFlag("DisplayOnlyOneSummary", True)
    End Sub

    Private Sub removeAllOnlyCurrentDetail(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckDetailToolStripMenuItem.Click
        SetSelectedRowsFlag("DisplayOnlyOneSummary", False)
    End Sub

    Private Sub addAllOnlyCurrentBalance(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBalanceToolStripMenuItem.Click
        SetSelectedRowsFlag("DisplayCurrentBalance", True)
    End Sub

    Private Sub removeAllOnlyCurrentBalance(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckBalanceToolStripMenuItem.Click
        SetSelectedRowsFlag("DisplayCurrentBalance", False)
    End Sub

    Private Sub SetCustomMaxLength(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.ShownEditor
        Try
            ' A column whose Tag holds an Integer takes that value as the editor's maximum length.
            ' Math.Abs turns a negative tag into a positive length, e.g. Tag -50 gives MaxLength
            ' 50.
            If TypeOf Me.GridView1.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.GridView1.ActiveEditor Is TextEdit Then
                Dim editor As RepositoryItemTextEdit = CType(Me.GridView1.ActiveEditor, TextEdit).Properties
                editor.MaxLength = CInt(Math.Abs(Me.GridView1.FocusedColumn.Tag))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error set custom max length. " & ex.Message.ToString(), 10000)
        End Try
    End Sub

#Region " DoService Menu "

    Private Sub BarButtonItem13_ItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles SendNoticeToolStripMenuItem.Click
        Try
            ' Sends for the focused row only. CInt throws on a row without an Id, and the alert
            ' shows the message.
            Dim key As Integer = CInt(Me.GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "Id"))

            SalesReports.SendRecordNotice(key, True)
            ' The grid is reloaded after sending.
            BarButtonItem2_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try

    End Sub

    Private Sub SendAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SendAllToolStripMenuItem.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Are you sure you want to send all records?"),
            TranslationModule.Translate("Send All"),
            MessageBoxButtons.YesNoCancel,
            MessageBoxIcon.Question,
            MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Local mode uses SendQuickCheck; otherwise the send runs with a progress display.
            If DataAccess.IsLocalMode Then
                SalesReports.SendQuickCheck()
            Else
                SalesReports.RunSendWithProgress(Nothing, String.Empty, False)
            End If
            BarButtonItem2_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

#End Region

#End Region

End Class
