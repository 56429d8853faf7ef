' Scales the value cells of a second grid (_gridView2) per assignment key, groups and colours its
' rows, and opens related forms from the focused row. ApplyAmount scales every row whose
' assignment column matches RowHandle. It records each key and its factor in the parallel lists
' _selectedIds and _amounts, which GetAmount and SetAmount read and write by a shared index. Where
' SQL text is built into the shared DataAccess.ControlTypeName, it is run at once, so that field
' holds only the latest query. GetRowKey leaves the row it read in _currentRow, and RenumberRows
' depends on that. Several toolbar ItemClick handlers forward to the EventArgs versions with
' Nothing, which those methods never read.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' DataTreeForm (opened by ShowReport) hands over the bill of material chosen in its tree and
    ''' shows its success alert when gb_Result is set. The code of that update is not in the source,
    ''' so Update_Profile_ContentImage does nothing and gb_Result stays False.
    ''' </summary>
    Public gb_Result As Boolean

    Public Sub Update_Profile_ContentImage(ByVal groupId As Integer, ByVal isExport As Boolean)
    End Sub

    Private Sub OpenRecord(sender As Object, e As EventArgs)
        ' Both a DBNull and a zero link value show the same warning, naming the row by another
        ' column; only a non-zero value opens the linked grid window. Errors are swallowed without
        ' a message.
        Try
            If _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144745669))) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142780889)) + _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753))).ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144745669))) = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142780889)) + _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753))).ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenGridWindow(Me, CInt(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144745669)))), Nothing, String.Empty, Nothing, True, Nothing)
            End If

        Catch

        End Try
    End Sub
    Private Sub OpenDocument(sender As Object, e As EventArgs)
        Try
            ' The key column must hold a value. The query built from it returns the id to open,
            ' and a result of 0 shows an error naming the row instead.
            If _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142780506)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The query text goes through the shared DataAccess.ControlTypeName and overwrites
                ' whatever it held before.
                DataAccess.ControlTypeName = (CallerVerifier.GetString2(-1142716098)) + _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144101327))).ToString + CallerVerifier.GetString2(-1144253922)
                Dim rf As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If rf = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142780286)) + _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753))).ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    FormLauncher.OpenGridWindow(Me, rf, Nothing, String.Empty, Nothing, True, Nothing)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ShowReport(sender As Object, e As EventArgs)
        Try
            ' Validation runs before the wait form is shown. The Exit Sub still passes through
            ' Finally, where CloseForm(False) runs without a wait form having been shown.
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142715712)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' When ActivateOwnedForm returns False, a new DataTreeForm is created and added as an
            ' owned form, so WinForms minimizes and closes it together with this form.
            If FormLauncher.ActivateOwnedForm(Me, (CallerVerifier.GetString2(-1142779668))) = False Then
                Dim CtlX As New DataTreeForm(2, _categoryLabel)
                Me.AddOwnedForm(CtlX)
                CtlX.Show()
            End If
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    Public Function GetAmount(key As Integer) As Decimal
        Try
            Dim index As Integer

            ' _selectedIds and _amounts are parallel lists, so a key's amount sits at the same
            ' index as the key. A key that is not in the list, or any error, yields 0.
            index = _selectedIds.IndexOf(key)

            If index >= 0 Then
                Return _amounts(index)

            Else
                Return 0
            End If

        Catch
            Return 0
        End Try
    End Function
    Public Sub SetAmount(key As Integer, amount As Decimal)
        Try
            Dim index As Integer

            ' Only a key that already exists is updated; an unknown key is not added. New keys
            ' must be appended to both lists together, as ApplyAmount does.
            index = _selectedIds.IndexOf(key)

            If index >= 0 Then
                _amounts(index) = amount
                Exit Sub
            Else
                Return
            End If


        Catch

        End Try
    End Sub
    ''' <summary>
    ''' IsApplied reports the outcome. Each early exit and the Catch set it False, and only a full
    ''' pass sets it True. The Finally refreshes the group selection for the focused row after every
    ''' exit, including the early ones.
    ''' </summary>
    Public Sub ApplyAmount(clearAssignment As Boolean)
        Try
            ' RowHandle serves as the assignment key and is compared against the column held in
            ' colmalzemeID, so 0 means no key is chosen.
            If RowHandle = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142779661)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                IsApplied = False
                Exit Sub
            End If

            ' A key that is already recorded gets the entered amount added to it, unless
            ' clearAssignment is set. Every other case goes to the second branch, which applies a
            ' fresh factor.
            If _selectedIds.Contains(RowHandle) And clearAssignment = False Then


                Dim iskonto As Decimal

                iskonto = GetAmount(RowHandle)
                Dim tut2 As String
                tut2 = InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142779716)), TranslationModule.Translate(CallerVerifier.GetString2(-1144889571)), CallerVerifier.GetString2(-1144101506), 300, 300)
                ' A zero increase, or one that would bring the total to zero or below, is rejected
                ' before any cell changes.
                Dim increase As Decimal = AppHelper.ParseRoundedDecimal(tut2, 8)
                If increase = 0 OrElse iskonto + increase <= 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142779755)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    IsApplied = False
                    Exit Sub
                End If

                Dim colmalzemeID As GridColumn
                Dim colFiyat As GridColumn
                Dim colmalzemeadi As GridColumn
                colmalzemeID = _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
                colFiyat = _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
                colmalzemeadi = _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
                Dim tutar As Decimal
                For i = 0 To _gridView2.DataRowCount - 1
                    ' Rows with DBNull in the key column belong to no key and are skipped.
                    If Not (_gridView2.GetRowCellValue(i, colmalzemeID) Is DBNull.Value) Then
                        If _gridView2.GetRowCellValue(i, colmalzemeID) = RowHandle Then
                            ' Each matching cell is first divided by the old amount to get its
                            ' unscaled value, then multiplied by the new total. For example, with
                            ' an old amount of 2, an entry of 1 and a cell of 50, the cell becomes
                            ' 25 and then 25 × 3 = 75. Each step rounds to
                            ' FormLauncher.RoundingDigits.
                            tutar = Math.Round(_gridView2.GetRowCellValue(i, colFiyat) / CDec(iskonto), FormLauncher.RoundingDigits)
                            _gridView2.SetRowCellValue(i, colFiyat, Math.Round(CDbl(tutar) * (CDbl(iskonto) + CDbl(tut2)), FormLauncher.RoundingDigits))
                        End If
                    End If
                Next
                ' The new total replaces the old one at the key's index, so the next increase
                ' divides by this value.
                SetAmount(RowHandle, CDec(CDbl(iskonto) + CDbl(tut2)))

            Else
                Dim fis As String

                ' AmountMode picks a fragment for the query. Mode 2 and any value other than 1, 2
                ' or 3 use the same fragment.
                If AmountMode = 1 Then
                    fis = CallerVerifier.GetString2(-1142779898)
                ElseIf AmountMode = 2 Then
                    fis = CallerVerifier.GetString2(-1142779423)
                ElseIf AmountMode = 3 Then
                    fis = CallerVerifier.GetString2(-1142779442)
                Else
                    fis = CallerVerifier.GetString2(-1142779423)
                End If

                ' DataAccess.IsDirty and Bradezo only change which fragments go into the query;
                ' both variants end by filtering on RowHandle.
                If (DataAccess.IsDirty) Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142779436) + fis + CallerVerifier.GetString2(-1142779580) + fis + CallerVerifier.GetString2(-1142715475) + _categoryLabel + CallerVerifier.GetString2(-1142715575) & IIf(Bradezo, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142779248) & CallerVerifier.GetString2(-1142715196) & CallerVerifier.GetString2(-1142714931) & RowHandle.ToString & CallerVerifier.GetString2(-1144253922)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142779436) + fis + CallerVerifier.GetString2(-1142779580) + fis + CallerVerifier.GetString2(-1142715475) + _categoryLabel + CallerVerifier.GetString2(-1142715575) & IIf(Bradezo, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142779248) & CallerVerifier.GetString2(-1142714948) & CallerVerifier.GetString2(-1142714931) & RowHandle.ToString & CallerVerifier.GetString2(-1144253922)
                End If
                Dim dtt As DataTable
                dtt = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
                ' A Nothing result stops the method before the user is prompted, so no cell is
                ' changed.
                If dtt Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142765750)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    IsApplied = False
                    Exit Sub
                End If

                Dim tut2 As String
                Dim drc As DataRow

                tut2 = InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142779716)), TranslationModule.Translate(CallerVerifier.GetString2(-1144889571)), CallerVerifier.GetString2(-1144101506), 300, 300)
                ' Here the entry is a multiplier, not an increase, so it must be above zero.
                If AppHelper.ParseRoundedDecimal(tut2, 8) <= 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142714659)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    IsApplied = False
                    Exit Sub
                End If

                ' Each row from the query is passed to a method called by name on the grid's
                ' DataSource. CallByName binds late, so that method must exist on the DataSource's
                ' type at run time.
                For Each drx As DataRow In dtt.Rows
                    drc = drx
                    CallByName(_gridControl.DataSource, CallerVerifier.GetString2(-1142765317), CallType.Method, drc)
                Next

                ' _hasChanges is set once the query rows have been handed over, before any cell is
                ' scaled.
                _hasChanges = True

                For i = 0 To _gridView2.DataRowCount - 1
                    drc = _gridView2.GetDataRow(i)

                    If Not (_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value) Then
                        If _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144506837))) = RowHandle Then
                            ' With clearAssignment, the key column is emptied first, yet the value
                            ' cell is still multiplied because the row had already matched. For
                            ' example, a value of 40 with an entry of 1.5 becomes 60.
                            If clearAssignment = True Then
                                _gridView2.SetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144506837)), DBNull.Value)
                            End If


                            _gridView2.SetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144126548)), Math.Round(_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144126548))) * AppHelper.ParseRoundedDecimal(tut2, 8), FormLauncher.RoundingDigits))
                        End If
                    End If
                Next

                ' Only a new assignment records the key and factor and regroups. Clearing leaves
                ' both lists as they were.
                If clearAssignment = False Then
                    _selectedIds.Add(RowHandle)
                    _amounts.Add(tut2)
                    UpdateGrouping()
                End If

                dtt.Dispose()

            End If
            ' Totals are recalculated after either branch.
            RecalculateTotals()

            IsApplied = True
        Catch ex As Exception
            IsApplied = False
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            RefreshGroupSelection(_gridView2.FocusedRowHandle)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the result of GetRowKey into a column of each data row. GetRowKey sets _currentRow to
    ''' row i as a side effect, and the markAdded step relies on that.
    ''' </summary>
    Private Sub RenumberRows(markAdded As Boolean)
        ' An error stops the loop at that row without a message.
        Try
            For i = 0 To _gridView2.DataRowCount - 1
                _gridView2.SetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144745529)), GetRowKey(i))
                If markAdded = True Then
                    ' SetAdded works only on an Unchanged row, so AcceptChanges comes first; it
                    ' also commits the value written just above. Rows that are already Added are
                    ' left alone, so they stay inserts.
                    If _currentRow.RowState <> DataRowState.Added Then
                        _currentRow.AcceptChanges()
                        _currentRow.SetAdded()
                    End If
                End If

            Next
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string for a DBNull or non-numeric value in the checked column and for any
    ''' error. Otherwise it runs a scalar query with that value appended to the SQL text.
    ''' </summary>
    Private Function GetRowKey(rowIndex As Integer) As String
        Dim a1 As String
        Try
            _currentRow = _gridView2.GetDataRow(rowIndex)
            If _currentRow(CallerVerifier.GetString2(-1144506837)) Is DBNull.Value Then
                a1 = String.Empty
            Else
                If IsNumeric(_currentRow(CallerVerifier.GetString2(-1144506837))) Then
                    a1 = DataAccess2.ExecuteScalarString((CallerVerifier.GetString2(-1142778491) & _currentRow(CallerVerifier.GetString2(-1144506837)) & CallerVerifier.GetString2(-1144100262)))
                Else
                    a1 = String.Empty
                End If

            End If

            Return a1
        Catch
            Return String.Empty


        End Try
    End Function
    ''' <summary>
    ''' Only data rows are coloured, since group and new-item rows have negative handles. A positive
    ''' value in the checked column marks the row. Both gradient colours are read by name from
    ''' DataAccess.SettingsKey, and the second argument of GetValue is the fallback.
    ''' </summary>
    Private Sub ColorRow(sender As Object, e As RowStyleEventArgs) Handles _gridView2.RowStyle
        Try


            Dim grid As GridView = CType(sender, GridView)
            If e.RowHandle >= 0 Then
                If Not (grid.GetRowCellValue(e.RowHandle, grid.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value) Then
                    Dim aj As Integer

                    aj = CInt(grid.GetRowCellValue(e.RowHandle, grid.Columns(CallerVerifier.GetString2(-1144506837))))
                    If aj > 0 Then
                        e.Appearance.BackColor = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517670), CallerVerifier.GetString2(-1144517714))))
                        e.Appearance.BackColor2 = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517703), CallerVerifier.GetString2(-1144517747))))
                    End If
                End If


            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' GroupIndex 0 makes this column the first grouping level. UngroupColumn sets it to -1 to
    ''' remove the grouping and collapses the rows.
    ''' </summary>
    Private Sub GroupByColumn(sender As Object, e As EventArgs)
        _gridView2.Columns(CallerVerifier.GetString2(-1144745529)).GroupIndex = 0
        _gridView2.ExpandAllGroups()

    End Sub

    Private Sub UngroupColumn(sender As Object, e As EventArgs)
        _gridView2.Columns(CallerVerifier.GetString2(-1144745529)).GroupIndex = -1
        _gridView2.CollapseAllGroups()
    End Sub
    Private Sub ExpandGroups(sender As Object, e As EventArgs)
        _gridView2.ExpandAllGroups()
    End Sub
    Private Sub CollapseGroups(sender As Object, e As EventArgs)
        _gridView2.CollapseAllGroups()
    End Sub
    ''' <summary>
    ''' These bar-item handlers pass Nothing, since the target methods do not read their arguments.
    ''' </summary>
    Private Sub OnReportClick(sender As Object, e As ItemClickEventArgs)
        ShowReport(Nothing, Nothing)
    End Sub
    Private Sub OnGroupClick(sender As Object, e As ItemClickEventArgs)
        GroupByColumn(Nothing, Nothing)
    End Sub
    Private Sub OnUngroupClick(sender As Object, e As ItemClickEventArgs)
        UngroupColumn(Nothing, Nothing)
    End Sub
    Private Sub OnExpandClick(sender As Object, e As ItemClickEventArgs)
        _gridView2.ExpandAllGroups()
    End Sub
    Private Sub OnCollapseClick(sender As Object, e As ItemClickEventArgs)
        _gridView2.CollapseAllGroups()
    End Sub


    ''' <summary>
    ''' The editor form opens only for a valid FirstLookUp selection, whose value is passed as an
    ''' Integer. Errors are ignored.
    ''' </summary>
    Private Sub OpenEditor(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = True Then
                If FormLauncher.ActivateOwnedForm(Me, (CallerVerifier.GetString2(-1144289031))) = False Then
                    Dim CtlX As New ConfigurationForm3(False, 0, CallerVerifier.GetString2(-1144101327), CInt(FirstLookUp.EditValue), Nothing, Nothing, String.Empty)
                    Me.AddOwnedForm(CtlX)
                    CtlX.Show()
                End If

            End If

        Catch

        End Try
    End Sub
    Private Sub OnEditorClick(sender As Object, e As EventArgs)
        OpenEditor(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Only a group row is accepted. Its leaf rows are gathered and replace the current selection,
    ''' and DeleteSelectedRows is then called with that selection in place.
    ''' </summary>
    Private Sub SelectGroupRows(sender As Object, e As EventArgs)
        Try
            Dim drs As New List(Of Integer)

            If _gridView2.IsGroupRow(_gridView2.FocusedRowHandle) Then

                GridHelper.CollectLeafRowHandles(_gridView2, _gridView2.FocusedRowHandle, drs, True)

                ' ClearSelection leaves only the group's rows selected.
                _gridView2.ClearSelection()
                For i = 0 To drs.Count - 1
                    _gridView2.SelectRow(drs(i))
                Next
                DeleteSelectedRows(Nothing, Nothing)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142778549)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Requires _recordId above zero; otherwise an error is shown and no wait form is opened.
    ''' </summary>
    Private Sub OpenDetails(sender As Object, e As ItemClickEventArgs)
        If _recordId > 0 Then
            Try
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If FormLauncher.ActivateOwnedForm(Me, (CallerVerifier.GetString2(-1142051077))) = False Then
                    Dim CtlX As New RecordGridForm35(_recordId)
                    Me.AddOwnedForm(CtlX)
                    CtlX.Show()
                End If
            Catch

            Finally
                SplashScreenManager.CloseForm(False)
            End Try

        Else
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Without a positive _recordId this does nothing and shows no message.
    ''' </summary>
    Private Sub ShowDetails(sender As Object, e As ItemClickEventArgs)
        If _recordId > 0 Then
            FormLauncher.ShowEditDialog(Me, 2, _recordId, String.Empty, 0)
        End If
    End Sub
    ''' <summary>
    ''' Copies a value looked up through GetIntByLookup, and this form's SearchLookUp value, into
    ''' two lookups on the form returned by ServiceRegistry.GetRecordEditorForm25. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub LoadDefaults(sender As Object, e As ItemClickEventArgs)
        Try
            FormLauncher.ShowWaitForm(Me)
            ServiceRegistry.GetRecordEditorForm25().CategoryLookup.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1142079879))
            ServiceRegistry.GetRecordEditorForm25().ProductLookup.EditValue = SearchLookUp.EditValue
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Checking shows the viewer as a window owned by this form and refreshes the group selection
    ''' for the focused row. Unchecking closes the form returned by ServiceRegistry.GetPricingForm.
    ''' </summary>
    Private Sub ToggleViewer(sender As Object, e As ItemClickEventArgs) Handles ToolbarCheckItem.ItemClick
        If ToolbarCheckItem.Checked Then
            AppHost.AppHost.GetViewerForm().Show(Me)
            RefreshGroupSelection(_gridView2.FocusedRowHandle)

        Else
            ServiceRegistry.GetPricingForm().Close()
        End If
    End Sub
End Class
