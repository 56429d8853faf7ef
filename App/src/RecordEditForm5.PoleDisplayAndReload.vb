' Drives a two-line customer pole display from the product lookup, the customer lookup or a grid
' row, and connects many toolbar, menu and bar-item handlers to a small set of actions on
' LinesGridView. The bar-item wrappers call the EventArgs versions with Nothing for both
' arguments, so each action has a single body. The import routine reads a pipe-separated text
' file: the first line fills the header editors, and each later line is resolved to a row id by a
' scalar query and added as a new grid row, with totals recalculated after every line. Other
' handlers sort the grid, show or hide a column, and open owned child forms for the focused or
' selected rows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ' CUSTOMER DISPLAY

    Private Sub RefreshPoleDisplay()
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                Dim la As String
                la = Text03
                _poleDisplay.Write(1, 1, PadToDisplayWidth(la))
                Dim down As String
                down = "Υπόλοιπο: "
                If Text04.Length > 0 Then
                    down += Text04
                Else
                    down += TranslationModule.Translate("LBDRX")
                End If
                Dim up As String
                ' ToString uses the current culture, so the comma is replaced with a period to
                ' keep the amount readable on the display. For example, 3.456 rounds to 3.46,
                ' which a comma-decimal culture prints as "3,46" and the display receives as
                ' "3.46".
                up = CallerVerifier.GetString2(-1143037825) & Math.Round(GetTextBox1().EditValue, 2).ToString.Replace(",", ".") + down
                _poleDisplay.Write(2, 1, PadToDisplayWidth(up))
            Else
                _poleDisplay.Write(1, 1, PadToDisplayWidth(TranslationModule.Translate("XKETIPO")))
                ' Twenty spaces overwrite whatever the second line showed before, so a stale
                ' amount does not remain visible.
                _poleDisplay.Write(2, 1, PadToDisplayWidth(New String(CChar(" "), 20)))
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows a translated caption and the customer lookup's displayed text. When the lookup does
    ''' not validate, nothing is written and the display keeps its previous content.
    ''' </summary>
    Private Sub WritePoleItemName()
        Try
            If GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) Then
                _poleDisplay.Write(1, 1, PadToDisplayWidth(TranslationModule.Translate("xpelatis")))
                _poleDisplay.Write(2, 1, PadToDisplayWidth(CategoryLookUp2.Text))
            End If
        Catch
        End Try
    End Sub
    Private Sub WriteRowPoleValues(ByVal RowI As Integer)
        Try
            _poleDisplay.Write(1, 1, PadToDisplayWidth(CStr(LinesGridView.GetRowCellValue(RowI, CallerVerifier.GetString2(-1144123753)))))
            Dim la As String = Math.Round(LinesGridView.GetRowCellValue(RowI, CallerVerifier.GetString2(-1144126548)), 2).ToString & CallerVerifier.GetString2(-1143037950) _
            & Math.Round(LinesGridView.GetRowCellValue(RowI, CallerVerifier.GetString2(-1144212110)), 2).ToString _
            & CallerVerifier.GetString2(-1144252835) & Math.Round(LinesGridView.GetRowCellValue(RowI, CallerVerifier.GetString2(-1144113078)), 2).ToString
            _poleDisplay.Write(2, 1, PadToDisplayWidth(la))
        Catch
        End Try
    End Sub
    Private Sub RefreshOnCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CUSTOMER DISPLAY
        Try
            ' The display is updated only while _usePoleDisplay is set.
            If _usePoleDisplay Then WritePoleItemName()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both conditions must hold. A hidden checkbox that is still checked does not reset the start
    ''' date and time to the current values.
    ''' </summary>
    Private Sub ApplyDateSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If CheckBox01.Visible And CheckBox01.Checked Then
                StartDateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
                StartTimeEdit.EditValue = AppHelper.GetTimeOfDayText()
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Ties RefreshTimer01 to the checkbox, so the timer runs only while CheckBox01 is checked.
    ''' </summary>
    Private Sub SyncTargetEnabled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox01.CheckedChanged
        Try
            RefreshTimer01.Enabled = CheckBox01.Checked
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The five reload handlers below send their events to one of two routines: ApplyMarkupToRows
    ''' or ApplyAdjustmentToRows.
    ''' </summary>
    Private Sub RunGridReload(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ApplyMarkupToRows()
    End Sub
    Private Sub ReloadOnMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ApplyAdjustmentToRows()
    End Sub
    Private Sub ReloadOnToolbarClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ApplyAdjustmentToRows()
    End Sub
    Private Sub ReloadFromItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        ApplyMarkupToRows()
    End Sub
    Private Sub ReloadGridFromBarItem(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        ApplyAdjustmentToRows()
    End Sub
    ''' <summary>
    ''' BeginDataUpdate batches the clear and the new sort into one refresh. EndDataUpdate is in
    ''' Finally so the grid is released even if setting the sort throws.
    ''' </summary>
    Public Sub ApplyDefaultSort(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LinesGridView.BeginDataUpdate()
        Try
            LinesGridView.ClearSorting()
            LinesGridView.Columns(CallerVerifier.GetString2(-1144101327)).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Finally
            LinesGridView.EndDataUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' This is the same column used for sorting, for the search grid in OpenLookupEditor2, and for
    ''' the IDs sent by SendSelectedRowsToReport.
    ''' </summary>
    Private Sub ShowNameColumn(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LinesGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = True
    End Sub
    Private Sub HideNameColumn(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LinesGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
    End Sub
    ''' <summary>
    ''' Runs only for a positive _selectedId. The query text is built by placing the id between
    ''' fixed fragments five times. It is stored in the shared DataAccess.ControlTypeName, which
    ''' SendSelectedRowsToReport also overwrites. The query runs as an integer scalar, and its
    ''' result is the id passed to OpenGridChildForm.
    ''' </summary>
    Private Sub OpenStatisticsReport(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        Try
            If _selectedId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142682636) & _selectedId.ToString & CallerVerifier.GetString2(-1142682691) & _selectedId.ToString & CallerVerifier.GetString2(-1142682726) & _selectedId.ToString & CallerVerifier.GetString2(-1142682778) & _selectedId.ToString & CallerVerifier.GetString2(-1142682816) & _selectedId.ToString
                FormLauncher.OpenGridChildForm(Me, DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName), Nothing, String.Empty, Nothing, False, Nothing, Nothing)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenNewDetailWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The text form is bound to MemoEditor01 and added as an owned form, so it stays above
            ' this form and closes with it. Show is non-modal, so editing here continues.
            Dim frm As New TextEntryForm(TranslationModule.Translate("SALECH"), MemoEditor01, 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(frm)
            frm.Show()
        Catch
        End Try
    End Sub

    Private Sub OpenSelectedRecordDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim RSStr As String
            ' Requires a non-empty value in the key column of the focused row and rejects group
            ' rows. The editor is seeded with another column's text, and the grid and that column
            ' are passed to the form.
            If Not AppHelper.IsNullOrEmptyValue(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144315611)))) And Not LinesGridView.IsGroupRow(LinesGridView.FocusedRowHandle) Then
                RSStr = AppHelper.ToStringOrEmpty(LinesGridView.GetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123118))))
                Dim frm As New TextEntryForm(TranslationModule.Translate("SALECH"), Nothing, 1, RSStr, LinesGridView, LinesGridView.Columns(CallerVerifier.GetString2(-1144123118)))
                Me.AddOwnedForm(frm)
                frm.Show()
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("DNTXXL"), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ShowMainShell(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens XtraLookupTimologia with this form as its owner. Any error is ignored.
            XtraLookupTimologia.Show(Me)
        Catch
        End Try
    End Sub
    Private Sub OpenSelectedRecordDetailFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        OpenSelectedRecordDetail(Nothing, Nothing)
    End Sub
    Private Sub ShowMainShellFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        ShowMainShell(Nothing, Nothing)
    End Sub
    Private Sub RunStatisticsReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowStatusPopup()
    End Sub
    Private Sub RunStatisticsFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        RunStatisticsReport(Nothing, Nothing)
    End Sub
    Private Sub RunStatisticsFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RunStatisticsReport(Nothing, Nothing)
    End Sub
    Private Sub OpenRecordFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenSelectedRecordDetail(Nothing, Nothing)
    End Sub
    Private Sub ImportRecordsFromFile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The file dialog starts in the folder of the path stored under the "RRM" setting,
            ' falling back to the application startup path. An empty result means the dialog was
            ' cancelled, so the method exits before the wait form appears.
            Dim FFile As String = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144130682), String.Empty, False, TranslationModule.Translate("XTI"), IO.Path.GetDirectoryName(CStr(DataAccess.SettingsKey.GetValue("RRM", Application.StartupPath))))
            If FFile.Length = 0 Then Exit Sub
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim KEPSTRING As String = "|"
            Dim df2 As String
            Dim sep() As String
            ' Code page 1253 is the Windows Greek encoding, so the file must be saved in that
            ' encoding for text fields to import correctly.
            Dim aX As New IO.StreamReader(FFile, System.Text.Encoding.GetEncoding(1253))
            df2 = aX.ReadLine()
            Try
                ' Only even-indexed fields are used. For example, in "d|a|t|b|i|c|n", field 0 goes
                ' to the date, 2 to the time, 4 to the extra info and 6 to the name. A header with
                ' fewer than seven fields, or an empty file, throws here; that is caught, an alert
                ' is shown, and the row loop still runs.
                sep = df2.Split(CChar(KEPSTRING))
                StartDateEdit.Text = sep(0)
                StartTimeEdit.Text = sep(2)
                ExtraInfoEdit.Text = sep(4)
                NameTextEdit2.Text = sep(6)

            Catch
                GridHelper.ShowTimedAlert(TranslationModule.Translate("IOER2"), 10000)
            End Try
            While Not aX.EndOfStream
                df2 = aX.ReadLine()
                sep = df2.Split(CChar(KEPSTRING))
                Try
                    ' Single quotes in the code are doubled before it is embedded in the query
                    ' text, so O'X is sent as O''X. A result of 0 means no matching row was found.
                    Dim rowId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142725272) & sep(0).Replace("'", "''") & CallerVerifier.GetString2(-1144101247))
                    Select Case True
                        Case rowId = 0 'If row do not exist
                            ' The wait form is closed before the modal message so the message is
                            ' not hidden behind it. It is not reopened for the remaining lines.
                            SplashScreenManager.CloseForm(False)
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate("LNF0"), sep(0)) & vbCrLf & sep(2), TranslationModule.Translate("XWs"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Case Else
                            ' Commits any pending cell edit on the current row before AddNewRow
                            ' moves focus to the new row.
                            LinesGridView.CloseEditor()
                            LinesGridView.UpdateCurrentRow()
                            LinesGridView.AddNewRow()

                            ' Each column is focused before its value is set. The resolved id goes
                            ' to the key column, and fields 2 to 12 fill the other columns. A line
                            ' with fewer than thirteen fields throws, is reported, and the import
                            ' moves on to the next line.
                            LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144315611))
                            LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144315611)), rowId)

                            LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144123753))
                            LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123753)), sep(2))

                            LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144126548))
                            LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144126548)), sep(4))

                            LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144212035))
                            LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144212035)), sep(6))

                            LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))
                            LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052)), sep(8))

                            LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144123361))
                            LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123361)), sep(10))

                            LinesGridView.FocusedColumn = LinesGridView.Columns(CallerVerifier.GetString2(-1144123118))
                            LinesGridView.SetRowCellValue(LinesGridView.FocusedRowHandle, LinesGridView.Columns(CallerVerifier.GetString2(-1144123118)), sep(12))

                            ' Commits the new row, then selects only that row and focuses the
                            ' grid.
                            LinesGridView.CloseEditor()
                            LinesGridView.UpdateCurrentRow()
                            LinesGridView.ClearSelection()
                            LinesGridView.SelectRow(LinesGridView.FocusedRowHandle)
                            MainGrid.Select()
                    End Select
                Catch ex As Exception
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("IOER3") & sep(2) & vbCrLf & ex.Message.ToString, TranslationModule.Translate("XWs"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Runs after every line, including lines that were not found or failed, so the
                    ' totals always match the rows imported so far.
                    CalculateTotals()
                End Try
            End While
            aX.Close()
            aX.Dispose()
            ' A completion notice is shown for five seconds once all lines have been read.
            GridHelper.ShowErrorAlert(TranslationModule.Translate("ATIS"), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142724929) & ex.Message.ToString, TranslationModule.Translate("XWs"))

        Finally
            ' This close runs on every exit path, including after the earlier closes in the catch
            ' blocks.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' A valid selection opens the search grid for its id. Otherwise the generic lookup search
    ''' opens in mode 3.
    ''' </summary>
    Private Sub OpenLookupEditor2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SearchSelector01, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(SearchSelector01.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SearchSelector01, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, SearchSelector01, False, Nothing, 3)
            End If
        Catch
        End Try
    End Sub
    Private Sub MarkPopupRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' The columns must be populated before the first column can be hidden and the headers
    ''' translated. Best-fit runs last, just before the popup is shown.
    ''' </summary>
    Private Sub PopulateLookupColumns(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SearchSelector01.Properties.PopulateViewColumns()
            SearchSelector01.Properties.View.Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(SearchSelector01.Properties.View)
            SearchSelector01.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SearchSelector01.Properties.View.BestFitColumns()
            SearchSelector01.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143841505) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ShowAltShell(ByVal sender As System.Object, ByVal e As System.EventArgs)
        XtraBillDDDList.Show(Me)
    End Sub
    Private Sub ImportRecordsFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        ImportRecordsFromFile(Nothing, Nothing)
    End Sub
    Private Sub ShowAltShellFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        ShowAltShell(Nothing, Nothing)
    End Sub
    Private Sub ApplySortFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        ApplyDefaultSort(Nothing, Nothing)
    End Sub
    Private Sub ShowNameColumnFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        ShowNameColumn(Nothing, Nothing)
    End Sub
    Private Sub HideNameColumnFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        HideNameColumn(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Passes Nothing as both the sender and the event args.
    ''' </summary>
    Private Sub RunBatchFromBar(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        OnGridMouseDown(Nothing, Nothing)
    End Sub
    Private Sub ResolveToolTipInfo(ByVal sender As System.Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)

    End Sub
    Private Sub ResolveToolTipDetails(ByVal sender As System.Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)

    End Sub
    Private Sub ShowSelectedRowsReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SendSelectedRowsToReport()
    End Sub
    ''' <summary>
    ''' Exits when no rows are selected. Otherwise it collects the name-column value of each
    ''' selected row handle as text, in GetSelectedRows order. A new AllocationForm2 is built only
    ''' when ActivateOwnedForm returns False. That form receives the grid, the ids, the query text
    ''' stored in DataAccess.ControlTypeName, and mode 2.
    ''' </summary>
    Private Sub SendSelectedRowsToReport()
        Try
            If Not HasSelectedRows() Then Exit Sub
            Dim rowS() As Integer = LinesGridView.GetSelectedRows
            Dim ListOfIDs As New List(Of String)
            For Each i As Integer In rowS
                ListOfIDs.Add(CStr(LinesGridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327))))
            Next
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144011105)) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142724981) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143060706), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142724610)
                Dim frm As New AllocationForm2(LinesGridView, ListOfIDs, DataAccess.ControlTypeName, 2)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143075873) & ex.Message.ToString, 10000)
        End Try

    End Sub
End Class
