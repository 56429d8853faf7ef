' Runs a grid-based list form: it restores its saved bounds, fills two lookups and a format combo
' at load, then binds a DataTable to MainGridView with right-aligned numbers, footer sums and
' hidden columns. Row commands read a code from the focused row, turn it into an id through a
' scalar query and open another window for that id, or an editor when no id is found. Export and
' filter commands work on selected or all rows: export runs one batch statement and then rebinds,
' and filter hides grid rows that match a date-range query.
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm16
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SeparatorTop As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorBottom As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Saves the current bounds on close so that RestoreFormBounds in HandleFormLoad can put the
    ''' form back where it was.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' And does not short-circuit, so both sides are evaluated; only when both hold does
            ' the form show the error box and close.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Restores what HandleFormClosed saved; 1020 and 800 go in with the form.
            FormLauncher.RestoreFormBounds(Me, 1020, 800)
            ' The Tag keeps the source name on the control itself, and BindLookUpFromFile reads it
            ' back from the Tag, so the two must stay in step.
            Me.CategoryLookUp.Tag = CallerVerifier.GetString2(-1144055905)
            GridHelper.BindLookUpFromFile(Me.CategoryLookUp, CStr(Me.CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ' Setting EditValue to 0 selects the entry whose value member is 0 as soon as the list
            ' is bound.
            Me.CategoryLookUp.EditValue = 0
            Me.SortLookUp.Tag = CallerVerifier.GetString2(-1144055636)
            GridHelper.BindLookUpFromFile(Me.SortLookUp, CStr(Me.SortLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            Me.SortLookUp.EditValue = 0
            ' FormatComboBox must be filled here because HandlePreview passes its text as the
            ' export format.
            GridHelper.FillDefaultComboItems(Me.FormatComboBox)
        Catch ex As Exception
            ' Any failure in the load steps stops the steps after it, and the message goes to a
            ' timed alert rather than a modal box.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub HandleOpenRecord(sender As Object, e As EventArgs)
        Try
            ' A DBNull cell becomes an empty string and is caught by the length check; a missing
            ' column or Nothing throws and ends in the catch below.
            Dim coded As String = Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns(CallerVerifier.GetString2(-1144102692))).ToString
            If coded.Length = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061379), 10000) : Return
            ' The code is wrapped in one fixed string after each occurrence of that string is
            ' replaced by another, then appended to the query text; a result of 0 means no id was
            ' found.
            Dim idvr As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144101178) & coded.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247))
            If idvr = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144055370), 10000) : Return
            FormLauncher.OpenGridWindow(Me, idvr, Nothing, String.Empty, Nothing, False, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub HandleRowIndicatorDraw(sender As Object, e As RowIndicatorCustomDrawEventArgs)
        ' Only data rows are numbered: handle 0 shows "1", handle 4 shows "5", and negative
        ' handles such as group rows keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub HandleRowCellStyle(sender As Object, e As RowCellStyleEventArgs)
    End Sub
    Private Sub HandleLoadSettings(sender As Object, e As EventArgs)
        Try
            Dim labids As String
            ' The folder path is created when needed and then opened; any error is swallowed, so
            ' the command silently does nothing on failure.
            labids = AppHelper.GetOrCreateFolder()
            AppHelper.OpenDirectoryPath(labids)
        Catch
        End Try
    End Sub
    Private Sub HandleShowDetails(sender As Object, e As EventArgs)
        Try
            ' Same pattern as HandleOpenRecord but with a different code column and query prefix,
            ' and the id opens a lookup grid instead of a grid window.
            Dim codes As String = MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144101281))).ToString
            If codes.Length = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099726), 10000) : Return
            Dim idvr As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144002260) & codes.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247))
            If idvr = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099337), 10000) : Return
            FormLauncher.OpenLookUpEditGrid(Me, idvr, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub BindGridData(tablo As DataTable)
        Try
            ' Columns exist only after the table is bound, so every formatting and summary call
            ' below depends on this line running first.
            AppHelper.BindGridToTable(Me.MainGridView, tablo, String.Empty)
            GridHelper.FormatNumericColumnRight(Me.MainGridView, CallerVerifier.GetString2(-1144099913))
            GridHelper.FormatNumericColumnRight(Me.MainGridView, CallerVerifier.GetString2(-1144030987))
            GridHelper.FormatNumericColumnRight(Me.MainGridView, CallerVerifier.GetString2(-1144031158))
            GridHelper.FormatNumericColumnRight(Me.MainGridView, CallerVerifier.GetString2(-1144031022))
            GridHelper.FormatNumericColumnRight(Me.MainGridView, CallerVerifier.GetString2(-1144031055))
            GridHelper.FormatNumericColumnRight(Me.MainGridView, CallerVerifier.GetString2(-1144031127))
            ' Each summary is added with 2 as its last argument; seven columns get a footer
            ' summary here.
            GridHelper.AddFooterSummary(Me.MainGridView, CallerVerifier.GetString2(-1144099913), String.Empty, 2)
            GridHelper.AddFooterSummary(Me.MainGridView, CallerVerifier.GetString2(-1144030987), String.Empty, 2)
            GridHelper.AddFooterSummary(Me.MainGridView, CallerVerifier.GetString2(-1144031158), String.Empty, 2)
            GridHelper.AddFooterSummary(Me.MainGridView, CallerVerifier.GetString2(-1144031022), String.Empty, 2)
            GridHelper.AddFooterSummary(Me.MainGridView, CallerVerifier.GetString2(-1144031055), String.Empty, 2)
            GridHelper.AddFooterSummary(Me.MainGridView, CallerVerifier.GetString2(-1144031102), String.Empty, 2)
            GridHelper.AddFooterSummary(Me.MainGridView, CallerVerifier.GetString2(-1144031127), String.Empty, 2)
            ' Best-fitting before and after turning off ColumnAutoWidth lets the columns keep
            ' their fitted widths instead of being stretched to the view width.
            MainGridView.BestFitColumns()
            MainGridView.OptionsView.ColumnAutoWidth = False
            MainGridView.BestFitColumns()
            ' Runs last because it hides and sizes columns that only exist after binding; its own
            ' catch keeps a missing column from stopping BindGridData.
            ConfigureGrid()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144002287) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the grid's rows again after an update or an import. The code that fetched the list is
    ''' not in the source, so this binds the table the grid already holds once more (formats,
    ''' summaries and hidden columns), and does nothing while the grid holds no table.
    ''' </summary>
    Private Sub HandleReloadAsync(sender As Object, e As EventArgs)
        Dim table As DataTable = TryCast(DataGrid.DataSource, DataTable)
        If table IsNot Nothing Then BindGridData(table)
    End Sub
    Private Sub ConfigureGrid()
        Try
            ' Columns(name) returns Nothing for an absent name, so each line here throws if the
            ' bound table lacks that column, and the rest of the steps are skipped.
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144101176)).Visible = False
            FormLauncher.AddHighlightRule(Me.MainGridView, CallerVerifier.GetString2(-1144031322), CallerVerifier.GetString2(-1144055324), True)
            GridHelper.FormatColumnAsDate(Me.MainGridView, CallerVerifier.GetString2(-1144099425))
            ' A fixed width of 140 is set after BestFitColumns and so overrides the fitted width
            ' for that column.
            Me.MainGridView.Columns(CallerVerifier.GetString2(-1144031380)).Width = 140
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144055308) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub HandleRecordAction(sender As Object, e As EventArgs)
        Try
            ' Convert.ToString turns Nothing and DBNull into an empty string, so the query still
            ' runs for an empty cell and simply yields 0.
            Dim idvr As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144101178) & Convert.ToString(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, CallerVerifier.GetString2(-1144102692))).Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247))
            If idvr > 0 Then
                ' Button2 (No) is the default, and only Yes opens the grid window; No and Cancel
                ' do nothing.
                If DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144100877) & MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, CallerVerifier.GetString2(-1144102692)) & Environment.NewLine & CallerVerifier.GetString2(-1144101050), CallerVerifier.GetString2(-1144101071), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    FormLauncher.OpenGridWindow(Me, idvr, Nothing, String.Empty, Nothing, False, Nothing)
                End If
            Else
                ' A new editor is created only when ActivateOwnedForm returns False; it gets the
                ' focused DataRow and the form's _dataSet, and as an owned form it closes with
                ' this form.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144101472)) = False Then
                    Dim fformx2 As New RecordEditorForm7(Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle), Me._dataSet)
                    Me.AddOwnedForm(fformx2)
                    fformx2.Show()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub HandleBrowseFile(sender As Object, e As EventArgs)
        Try
            Me.FileBrowser.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144055108))
            ' The last directory is read from SettingsKey, with the second argument passed as the
            ' fallback value.
            Me.FileBrowser.InitialDirectory = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144055187), CallerVerifier.GetString2(-1144055172)))
            Me.FileBrowser.Filter = CallerVerifier.GetString2(-1144055222)
            ' FilterIndex is 1-based, so 2 selects the second entry of the Filter string.
            Me.FileBrowser.FilterIndex = 2
            If (Me.FileBrowser.ShowDialog() = DialogResult.OK) Then
                Me.PathTextBox.Text = Me.FileBrowser.FileName
                Me.NotesMemo.Text = DataImporter.ReadFileWithCodePage(Me.PathTextBox.Text, CallerVerifier.GetString2(-1144055260))
                ' The chosen file's folder is written back under the same name read above, so the
                ' next browse starts there.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144055187), Path.GetDirectoryName(Me.PathTextBox.Text))
            End If
        Catch
        End Try
    End Sub
    Private Sub HandleExportSelected(sender As Object, e As EventArgs)
        Try
            Dim sor11 As String
            Dim list1 As New List(Of String)
            Dim selectedRows As Integer() = Me.MainGridView.GetSelectedRows
            Dim selectedRowHandle As Integer
            For Each selectedRowHandle In selectedRows
                ' Negative handles are group rows, which have no cell values, so they are skipped.
                If selectedRowHandle < 0 Then Continue For
                Dim noid As Object = Me.MainGridView.GetRowCellValue(selectedRowHandle, CallerVerifier.GetString2(-1144102692))
                ' Blank or whitespace codes are dropped; the rest are trimmed and wrapped the same
                ' way as in HandleOpenRecord.
                If Not noid Is Nothing AndAlso noid.ToString.Trim <> String.Empty Then list1.Add(CallerVerifier.GetString2(-1144101247) & noid.ToString.Trim.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247))
            Next selectedRowHandle
            ' With no usable codes no statement is sent at all.
            If list1.Count = 0 Then Return
            ' All codes are joined into one statement, so three selected rows give one round trip
            ' rather than three.
            sor11 = CallerVerifier.GetString2(-1144001811) & String.Join(CallerVerifier.GetString2(-1144066343), list1) & CallerVerifier.GetString2(-1144100262)
            DataAccess2.ExecuteWithStatus(sor11, 30, False, True, True)
            ' Rebinding reapplies formats and summaries to the table already held by the grid.
            HandleReloadAsync(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub HandlePreview(sender As Object, e As EventArgs)
        Try
            Dim viewer As GridView = TryCast(DataGrid.MainView, GridView)
            If viewer Is Nothing Then Return
            GridHelper.ExportGridView(DataGrid, viewer, FormatComboBox.Text, False, True)
        Catch
        End Try
    End Sub
    Private Sub HandleOpenLink(sender As Object, e As EventArgs)
        Try
            ' A DBNull cell fails the conversion to String and lands in the catch; Nothing and
            ' empty text give the alert.
            Dim filePath As String = MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144030690)))
            If String.IsNullOrEmpty(filePath) Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144054957), 10000) : Return
            ' Process.Start hands the path to the shell, so the file opens in whatever program is
            ' associated with it.
            Process.Start(filePath)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub HandleApplyFilter(sender As Object, e As EventArgs)
        Try
            Dim TamList As DataTable = DirectCast(DataGrid.DataSource, DataTable)
            ' The grid's rows are the candidates; without them there is nothing to compare.
            If TamList Is Nothing OrElse TamList.Rows.Count = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144001861), 10000) : Return
            ' The query text takes the end date as argument 0 and the start date as argument 1 and
            ' is also kept in AppHelper.LastReportPath.
            AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1144001970), AppHelper.FormatQuotedDate(EndDatePicker.Text), AppHelper.FormatQuotedDate(StartDatePicker.Text))
            Dim Virminput As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144045558))
            Virminput.PrimaryKey = New DataColumn() {Virminput.Columns(CallerVerifier.GetString2(-1144101327))}
            If Virminput Is Nothing OrElse Virminput.Rows.Count = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144045562), 10000) : Return
            Dim alrSet As DataTable
            Dim registeredSet As New HashSet(Of String)(StringComparer.Ordinal)
            ' Each query row becomes a six-part key joined by a fixed separator: trimmed text, the
            ' date without time, one more field, and three amounts rounded to 2 places with the
            ' sign dropped.
            For Each row As DataRow In Virminput.Rows
                Dim key As String = String.Concat(
                  row(CallerVerifier.GetString2(-1144105847)).ToString.Trim, CallerVerifier.GetString2(-1144116808),
                  CDate(row(CallerVerifier.GetString2(-1144099425))).Date.ToString(CallerVerifier.GetString2(-1144001026)), CallerVerifier.GetString2(-1144116808),
                  row(CallerVerifier.GetString2(-1144102885)).ToString, CallerVerifier.GetString2(-1144116808),
             Math.Abs(Math.Round(CDec(row(CallerVerifier.GetString2(-1144099913))), 2)).ToString(CallerVerifier.GetString2(-1144034122)), CallerVerifier.GetString2(-1144116808),
             Math.Abs(Math.Round(CDec(row(CallerVerifier.GetString2(-1144099950))), 2)).ToString(CallerVerifier.GetString2(-1144034122)), CallerVerifier.GetString2(-1144116808),
             Math.Abs(Math.Round(CDec(row(CallerVerifier.GetString2(-1144099987))), 2)).ToString(CallerVerifier.GetString2(-1144034122))
            )
                registeredSet.Add(key)
            Next
            ' Clone copies only the schema, so alrSet starts empty and receives just the unmatched
            ' rows.
            alrSet = TamList.Clone
            For Each kay As DataRow In TamList.Rows
                ' Grid rows are keyed with their own column names, and the sixth part sums two
                ' columns before rounding, e.g. 10.005 + 2.10 = 12.105, which rounds to 12.10.
                Dim incomingKey As String = String.Concat(
           kay(CallerVerifier.GetString2(-1144101281)).ToString.Trim, CallerVerifier.GetString2(-1144116808),
           CDate(kay(CallerVerifier.GetString2(-1144099425))).Date.ToString(CallerVerifier.GetString2(-1144001026)), CallerVerifier.GetString2(-1144116808),
           kay(CallerVerifier.GetString2(-1144102885)).ToString, CallerVerifier.GetString2(-1144116808),
             Math.Abs(Math.Round(CDec(kay(CallerVerifier.GetString2(-1144099913))), 2)).ToString(CallerVerifier.GetString2(-1144034122)), CallerVerifier.GetString2(-1144116808),
             Math.Abs(Math.Round(CDec(kay(CallerVerifier.GetString2(-1144030987))), 2)).ToString(CallerVerifier.GetString2(-1144034122)), CallerVerifier.GetString2(-1144116808),
             Math.Abs(Math.Round(CDec(kay(CallerVerifier.GetString2(-1144031158))) + CDec(kay(CallerVerifier.GetString2(-1144031022))), 2)).ToString(CallerVerifier.GetString2(-1144034122))
        )
                ' Keys compare ordinally, so a case or spacing difference in the one part that is
                ' not trimmed makes a row count as unmatched.
                If Not registeredSet.Contains(incomingKey) Then
                    alrSet.ImportRow(kay)
                End If
            Next
            ' When every grid row is matched, the alert shows and the earlier filter stays in
            ' place.
            If alrSet Is Nothing OrElse alrSet.Rows.Count = 0 Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144001073), 10000) : Return
            Dim kullsicil As String = DataAccess2.JoinColumnValues(alrSet, CallerVerifier.GetString2(-1144101327))
            If Not String.IsNullOrWhiteSpace(kullsicil) Then
                ' The joined values of the first column of the unmatched rows go into the filter
                ' pattern, so the grid then shows only rows missing from the query result.
                Me.MainGridView.ActiveFilterString = String.Format(CallerVerifier.GetString2(-1144001134), kullsicil)
                MainGridView.RefreshData()
            Else
                ' An empty join clears the filter instead of applying a pattern with nothing in
                ' it.
                MainGridView.ActiveFilterString = String.Empty
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
