' Row-level actions for the grid form: opening records through five link columns, duplicating,
' deleting or unlinking selected rows, writing a remark to many rows, and opening lookup and
' layout forms. Database changes are built as a list of formatted scripts and run by
' RunScriptsWithProgressAndSql. A successful run is followed by a reload or by CommitCurrentRow.
' These five link columns are the ones HandleRowStyle colours and DuplicateFocusedRow clears.
' Several subs share names with subs in the load-and-save code and differ only in their EventArgs
' parameter type, so the type given to Nothing decides which one runs.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Partial Public NotInheritable Class GridEditorForm9
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Karujelöléshez és kiíratáshoz"
    ''' <summary>
    ''' Joins the focused row's non-null link values, each followed by the same separator, then
    ''' removes the last character and formats the text for the print preview. With 5 and 9 filled,
    ''' the joined text is 5, separator, 9, separator; if the separator is one character, the trim
    ''' leaves 5, separator, 9. A row with no link values gets an error box instead.
    ''' </summary>
    Private Sub CopyFocusedRowValues()
        Try
            Dim labelText As String = String.Empty

            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144598252))) Is DBNull.Value Then
                labelText += Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144598252))) & CallerVerifier.GetString2(-1144066343)
            End If
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597841))) Is DBNull.Value Then
                labelText += Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597841))) & CallerVerifier.GetString2(-1144066343)
            End If
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597917))) Is DBNull.Value Then
                labelText += Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597917))) & CallerVerifier.GetString2(-1144066343)
            End If
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597984))) Is DBNull.Value Then
                labelText += Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597984))) & CallerVerifier.GetString2(-1144066343)
            End If
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597532))) Is DBNull.Value Then
                labelText += Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597532))) & CallerVerifier.GetString2(-1144066343)
            End If

            If labelText.Length > 0 Then
                labelText = String.Format(CallerVerifier.GetString2(-1144886116), labelText.Substring(0, labelText.Length - 1))
                FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), labelText, False, False, False, False, True)
            Else
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144886160), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886269) & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens the detail grid for the integer in the given column of the focused row. DBNull gives
    ''' an error box, and a value that CInt cannot convert throws and ends in the timed alert.
    ''' </summary>
    Private Sub OpenLinkedRecord(ByVal columnName As String)
        Try
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(columnName)) Is DBNull.Value Then
                FormLauncher.OpenGridDetail(Me, CInt(Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(columnName))), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144886246), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886269) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' These three subs, together with OnSaveRequested and OnCancelRequested, each cover one of the
    ''' five link columns.
    ''' </summary>
    Private Sub OpenFirstLinkedRecord(sender As Object, e As EventArgs)
        OpenLinkedRecord(CallerVerifier.GetString2(-1144597917))
    End Sub

    Private Sub OpenSecondLinkedRecord(sender As Object, e As EventArgs)
        OpenLinkedRecord(CallerVerifier.GetString2(-1144597984))
    End Sub

    Private Sub ToggleAutoColumnWidth(sender As Object, e As ItemClickEventArgs)
        Me.DataGridView.OptionsView.ColumnAutoWidth = Me.ViewColumnsMenuItem.Checked
    End Sub

    Private Sub OpenThirdLinkedRecord(sender As Object, e As EventArgs)
        OpenLinkedRecord(CallerVerifier.GetString2(-1144597532))
    End Sub

#Region "Duplikálás"
    ''' <summary>
    ''' Copies only data rows, meaning handle 0 or more. The copy keeps every value except four
    ''' kinds: the key is set to 0, the date is set to today with no time, and the five link columns
    ''' are cleared so the copy is not linked. The new row goes straight into the DataTable, and
    ''' CommitCurrentRow then runs the usual save and reload.
    ''' </summary>
    Private Sub DuplicateFocusedRow(sender As Object, e As EventArgs)
        Try
            Dim table As DataTable = CType(Me.DataGrid.DataSource, DataTable)
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = Me.DataGridView
            Dim rowHandle As Integer = view.FocusedRowHandle

            If rowHandle >= 0 Then
                Dim sourceRow As DataRow = view.GetDataRow(rowHandle)
                Dim newRow As DataRow = table.NewRow
                ' Clone gives the new row its own array of the source values, so the overrides
                ' below do not touch the source row.
                newRow.ItemArray = sourceRow.ItemArray.Clone
                newRow(CallerVerifier.GetString2(-1144101327)) = 0
                newRow(CallerVerifier.GetString2(-1144104745)) = Now.Date
                newRow(CallerVerifier.GetString2(-1144598252)) = DBNull.Value
                newRow(CallerVerifier.GetString2(-1144597841)) = DBNull.Value
                newRow(CallerVerifier.GetString2(-1144597917)) = DBNull.Value
                newRow(CallerVerifier.GetString2(-1144597984)) = DBNull.Value
                newRow(CallerVerifier.GetString2(-1144597532)) = DBNull.Value
                table.Rows.Add(newRow)

                CommitCurrentRow(Nothing, Nothing)

                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144885803), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144885886) & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Casting Nothing to ItemClickEventArgs makes this call bind to the DeleteSelectedRows
    ''' overload with that parameter type. That overload confirms first and then deletes through
    ''' CollectAndDeleteSelectedRows.
    ''' </summary>
    Private Sub RefreshGrid(sender As Object, e As EventArgs)
        DeleteSelectedRows(Nothing, CType(Nothing, ItemClickEventArgs))
    End Sub

#Region "Törlés"
    ''' <summary>
    ''' Shows the selection count in the question and builds one script per selected row from its
    ''' key value. All the scripts run in a single call, and the grid reloads only if that call
    ''' succeeds.
    ''' </summary>
    Private Sub DeleteSelectedRows(sender As Object, e As EventArgs)

        Try
            Dim answer As DialogResult = XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144885864), Me.DataGridView.SelectedRowsCount), CallerVerifier.GetString2(-1144885555), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If answer = Windows.Forms.DialogResult.Yes Then
                Dim scripts As New List(Of String)
                For Each rowHandle As Integer In Me.DataGridView.GetSelectedRows
                    scripts.Add(String.Format(CallerVerifier.GetString2(-1144885650), Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Next
                ' The cast selects the public RefreshGrid overload, which reloads and restores
                ' focus, not the EventArgs overload in this file.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshGrid(Nothing, CType(Nothing, ItemClickEventArgs))
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "Visszahozás"
    ''' <summary>
    ''' For each selected row, every link column whose value parses to more than 0 adds a script for
    ''' that id. A row with at least one such link also adds the per-row key script that
    ''' DeleteSelectedRows uses. Example: link values 12 and 0 in the first and third columns,
    ''' others empty, give two scripts: one for 12, then one for the row's key. Rows with no links
    ''' add nothing.
    ''' </summary>
    Private Sub ResetSelectedRowFlags(sender As Object, e As EventArgs)

        Try
            Dim answer As DialogResult = XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144885282), Me.DataGridView.SelectedRowsCount), CallerVerifier.GetString2(-1144885491), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If answer = Windows.Forms.DialogResult.Yes Then
                Dim scripts As New List(Of String)

                For Each rowHandle As Integer In Me.DataGridView.GetSelectedRows
                    Dim hasLinks As Boolean = False

                    If AppHelper.ParseIntOrZero(Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144598252)))) > 0 Then
                        scripts.Add(String.Format(CallerVerifier.GetString2(-1144885078), Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144598252)))))
                        hasLinks = True
                    End If

                    If AppHelper.ParseIntOrZero(Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597841)))) > 0 Then
                        scripts.Add(String.Format(CallerVerifier.GetString2(-1144885078), Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597841)))))
                        hasLinks = True
                    End If

                    If AppHelper.ParseIntOrZero(Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597917)))) > 0 Then
                        scripts.Add(String.Format(CallerVerifier.GetString2(-1144885078), Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597917)))))
                        hasLinks = True
                    End If

                    If AppHelper.ParseIntOrZero(Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597984)))) > 0 Then
                        scripts.Add(String.Format(CallerVerifier.GetString2(-1144885078), Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597984)))))
                        hasLinks = True
                    End If

                    If AppHelper.ParseIntOrZero(Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597532)))) > 0 Then
                        scripts.Add(String.Format(CallerVerifier.GetString2(-1144885078), Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597532)))))
                        hasLinks = True
                    End If

                    If hasLinks Then scripts.Add(String.Format(CallerVerifier.GetString2(-1144885650), Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Next

                ' Runs every collected script in one call and reloads only on success, with the
                ' same overload choice as in DeleteSelectedRows.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RefreshGrid(Nothing, CType(Nothing, ItemClickEventArgs))
            End If
        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Joins the selected key values, quoted, into one string. The ids reach PostingForm only when
    ''' a new form is created; if ActivateOwnedForm finds an open one, it does not receive them. An
    ''' empty selection gives a warning instead.
    ''' </summary>
    Private Sub OpenRecordDetail(sender As Object, e As EventArgs)
        Try
            Dim selectedIds As String = GridHelper.JoinSelectedValuesQuoted(Me.DataGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

            If selectedIds.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144886091)) Then
                    Dim postingForm As New PostingForm(selectedIds)
                    Me.AddOwnedForm(postingForm)
                    postingForm.Show()
                End If
            Else
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144885090), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless the main view is a GridView. The zoom combo's current value is passed to
    ''' the export helper as a string.
    ''' </summary>
    Private Sub ApplyGridFilterText(sender As Object, e As ItemClickEventArgs)
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(Me.DataGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

            If Not view Is Nothing Then GridHelper.ExportGridView(Me.DataGrid, view, CStr(Me.ZoomEditItem.EditValue), False, True)
        Catch
        End Try
    End Sub

#Region "Az eszköztár frissítése (Kijelölés változáskor)"
    ''' <summary>
    ''' The count is shown only when two or more rows are selected; zero or one clears the caption.
    ''' </summary>
    Private Sub UpdateSelectionCaption(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles DataGridView.SelectionChanged
        If Me.DataGridView.SelectedRowsCount < 2 Then
            Me.StatusCountItem.Caption = String.Empty
        Else
            Me.StatusCountItem.Caption = String.Format(CallerVerifier.GetString2(-1144885193), Me.DataGridView.SelectedRowsCount)
        End If
    End Sub
#End Region

#Region "Frissítés"
    Private Sub OnDataChanged()
    End Sub
#End Region

#Region "Rendezés nélküli sorszámozás"
    ''' <summary>
    ''' Row handles follow the current display order, so the numbers run 1, 2, 3 down the view under
    ''' any sort; handle 0 shows 1. Negative handles, such as group or new-item rows, keep their
    ''' default text.
    ''' </summary>
    Private Sub DrawRowIndicatorNumber(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles DataGridView.CustomDrawRowIndicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub
#End Region

    Private Sub OpenSearchForm(sender As Object, e As ItemClickEventArgs)
        Dim layoutForm As New GridLayoutForm(Me, Me.DataGridView)
        Me.AddOwnedForm(layoutForm)
        layoutForm.Show()
    End Sub

    ''' <summary>
    ''' If the column holds an id, the search grid opens on that id with the key column name and
    ''' this lookup's repository. Otherwise the plain search opens with the same repository. The
    ''' second and third editors follow this pattern with their own column and repository.
    ''' </summary>
    Private Sub OpenFirstLookUpEditor(sender As Object, e As EventArgs)
        Try
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144216835))) Is DBNull.Value Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144216835)))), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Me._searchLookUpFirst)
            Else
                FormLauncher.OpenLookUpSearch(Me, Nothing, False, Me._searchLookUpFirst, 3)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886269) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenSecondLookUpEditor(sender As Object, e As EventArgs)
        Try
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597601))) Is DBNull.Value Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597601)))), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Me._searchLookUpSecond)
            Else
                FormLauncher.OpenLookUpSearch(Me, Nothing, False, Me._searchLookUpSecond, 3)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886269) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenThirdLookUpEditor(sender As Object, e As EventArgs)
        Try
            If Not Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597672))) Is DBNull.Value Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.DataGridView.GetRowCellValue(Me.DataGridView.FocusedRowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597672)))), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Me._searchLookUpThird)
            Else
                FormLauncher.OpenLookUpSearch(Me, Nothing, False, Me._searchLookUpThird, 3)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886269) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Re-initialises the three repositories the lookup editors use, then shows a confirmation
    ''' alert. An error in any of them silently skips the rest, including the alert.
    ''' </summary>
    Private Sub ReloadLookUpData(sender As Object, e As EventArgs)
        Try
            GridHelper.InitSearchLookUpRepository(Me._searchLookUpFirst)
            GridHelper.InitSearchLookUpRepository(Me._searchLookUpSecond)
            GridHelper.InitSearchLookUpRepository(Me._searchLookUpThird)

            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144884744), 5000)
        Catch
        End Try
    End Sub

#Region "Berögzítés"
    ''' <summary>
    ''' The remark is written, in the grid and in the database, only to selected rows with a value
    ''' in one link column. InputBox returns an empty string on Cancel, and an empty remark is
    ''' applied like any other.
    ''' </summary>
    Private Sub SetRemarkOnSelectedRows(sender As Object, e As EventArgs)
        Try
            Dim remark As String = InputBox(CallerVerifier.GetString2(-1144884831), CallerVerifier.GetString2(-1144884852), String.Empty, 300, 300)
            Dim ids As String = String.Empty

            For Each rowHandle As Integer In Me.DataGridView.GetSelectedRows
                If Not AppHelper.IsNullOrEmptyValue(Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597984)))) Then
                    ids += Me.DataGridView.GetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144597984))) & CallerVerifier.GetString2(-1144066343)

                    Me.DataGridView.SetRowCellValue(rowHandle, Me.DataGridView.Columns(CallerVerifier.GetString2(-1144123118)), remark)
                End If
            Next

            If ids.Length > 0 Then
                ' Drops the last character of the joined ids; with ids 7 and 8 and a one-character
                ' separator, 7, separator, 8, separator becomes 7, separator, 8. The remark goes
                ' through EscapeQuotes before it is formatted into the single script.
                ids = ids.Remove(Len(ids) - 1, 1)
                Dim scripts As New List(Of String)
                scripts.Add(String.Format(CallerVerifier.GetString2(-1144884869), AppHelper.EscapeQuotes(remark), ids))

                ' Grid edits are committed through CommitCurrentRow only after the script
                ' succeeds, followed by a confirmation alert.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    CommitCurrentRow(Nothing, Nothing)
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144884941), 5000)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

End Class
