' Sets a boolean target column on every data row of the main form's grid, using a rule chosen by
' the button pressed: a positive source value, a min–max range, an upper bound, a per-row bound
' from a queried table, presence of the row key in a second table, an empty source, or a match
' with the lookup text. Every button handler runs the same sequence: reset the progress bar to the
' row count captured at Load, show the wait form, raise isModified, call BeginUpdate, loop over
' the rows, then undo these in Finally and call UpdateCheckedCount. The check boxes only relabel
' themselves; the handlers read their Checked state to choose or invert the value written.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class BatchSelectForm
    Inherits XtraForm
    ''' <summary>
    ''' Row count of the main grid view, read once at Load. Every handler uses it as the progress
    ''' bar maximum, with one step per row.
    ''' </summary>
    Dim rowcount As Integer = 0
    ''' <summary>
    ''' Holds the table last loaded by TableLookupButton, keyed on one column so that Rows.Find can
    ''' be used on it.
    ''' </summary>
    Dim PriceListTable As DataTable
    ''' <summary>
    ''' Holds the row last found by Rows.Find. Both the table-lookup pass and the flag-from-table
    ''' pass reuse it.
    ''' </summary>
    Dim PriceListRow As DataRow
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only swaps the label. ApplyButton reads EnableCheck.Checked to decide whether rows with a
    ''' positive source get True or False.
    ''' </summary>
    Private Sub EnableCheck_CheckedChanged(sender As Object, e As EventArgs) Handles EnableCheck.CheckedChanged
        ' Any exception from translation is discarded, so the label stays as it was and no error
        ' reaches the user.
        Try
            If EnableCheck.Checked = True Then
                EnableCheck.Text = TranslationModule.Translate("")
            Else
                EnableCheck.Text = TranslationModule.Translate("")
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Marks each row by the sign of its source value. With EnableCheck checked, a source of 3
    ''' gives True and 0 or −2 gives False; unchecked reverses both outcomes.
    ''' </summary>
    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Dim grid As GridControl = ServiceRegistry.GetMainForm4().MainGrid
        Dim view As GridView = ServiceRegistry.GetMainForm4().MainGridView
        view.Columns.ColumnByFieldName("")

        Dim targetColumn As GridColumn = view.Columns.ColumnByFieldName("&Columns")
        Dim sourceColumn As GridColumn = view.Columns.ColumnByFieldName("")

        ' Step 1 with Maximum = rowcount makes each PerformStep in the loop advance the bar by one
        ' row.
        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = True
        ProgressBar.Properties.Maximum = rowcount
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ServiceRegistry.GetMainForm4().isModified = True
            ' BeginUpdate holds back grid repaints while many cells are set. The matching
            ' EndUpdate in Finally runs on both the normal and the error path.
            grid.BeginUpdate()
            Dim im As Integer
            For im = 0 To view.DataRowCount - 1
                Me.ProgressBar.PerformStep()
                ' Update repaints the bar at once. This loop does not pump messages, so without it
                ' the bar would not show progress until the pass ends.
                ProgressBar.Update()
                If view.GetRowCellValue(im, sourceColumn) > 0 Then
                    If EnableCheck.Checked = True Then
                        view.SetRowCellValue(im, targetColumn, True)
                    Else
                        view.SetRowCellValue(im, targetColumn, False)
                    End If
                Else
                    If EnableCheck.Checked = True Then
                        view.SetRowCellValue(im, targetColumn, False)
                    Else
                        view.SetRowCellValue(im, targetColumn, True)
                    End If
                End If
            Next im
            ' The five-second alert is reached only after every row is processed. An exception in
            ' the loop skips it and goes to the message box instead.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(""), 5000)
        Catch ex As Exception
            ' The wait form is closed before the message box so that the box is not left behind
            ' it. Finally calls CloseForm again.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            grid.EndUpdate()
            ' isModified is cleared here whether the pass finished or failed, so it is raised only
            ' for the duration of a pass.
            ServiceRegistry.GetMainForm4().isModified = False
            ' Runs after the flag is cleared and after EndUpdate, so it sees the grid with every
            ' cell written by this pass.
            ServiceRegistry.GetMainForm4().UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Load fills the lookup, records the row count, and sets both range editors to 0 with a
    ''' two-decimal mask. An untouched range therefore selects only rows whose source is exactly 0.
    ''' </summary>
    Private Sub BatchSelectForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookupEdit.Tag = ""
            ' The lookup is bound with the "Default Service" field. MatchButton compares its text
            ' against the grid column of that field name.
            GridHelper.BindLookUpFromFile(LookupEdit, CStr(LookupEdit.Tag), "ServicesList", "Default Service", String.Empty, False, 12)

            rowcount = ServiceRegistry.GetMainForm4().MainGridView.DataRowCount
            MinValueEdit.EditValue = 0D
            GridHelper.ApplyNumericMask(MinValueEdit, 2, 2)
            MaxValueEdit.EditValue = 0D
            GridHelper.ApplyNumericMask(MaxValueEdit, 2, 2)
        Catch ex As Exception
            ' A failure here shows a ten-second alert instead of closing the form. Finally still
            ' translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Marks rows whose source lies inside the inclusive range [Min, Max]. With Min 10 and Max 20,
    ''' the values 10, 15 and 20 give True, while 9.99 and 25 give False.
    ''' </summary>
    Private Sub RangeApplyButton_Click(sender As Object, e As EventArgs) Handles RangeApplyButton.Click
        Dim grid As GridControl = ServiceRegistry.GetMainForm4().MainGrid
        Dim view As GridView = ServiceRegistry.GetMainForm4().MainGridView
        view.Columns.ColumnByFieldName("")
        Dim targetColumn As GridColumn = view.Columns.ColumnByFieldName("&Columns")
        Dim sourceColumn As GridColumn = view.Columns.ColumnByFieldName("")

        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = True
        ProgressBar.Properties.Maximum = rowcount
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ServiceRegistry.GetMainForm4().isModified = True
            grid.BeginUpdate()
            Dim im As Integer
            For im = 0 To view.DataRowCount - 1
                Me.ProgressBar.PerformStep()
                ProgressBar.Update()
                ' And does not short-circuit, so both comparisons are always evaluated. If Min is
                ' greater than Max, no value passes and every row gets False.
                If view.GetRowCellValue(im, sourceColumn) >= MinValueEdit.EditValue And view.GetRowCellValue(im, sourceColumn) <= MaxValueEdit.EditValue Then
                    view.SetRowCellValue(im, targetColumn, True)
                Else
                    view.SetRowCellValue(im, targetColumn, False)
                End If
            Next im
            GridHelper.ShowErrorAlert(TranslationModule.Translate(""), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            grid.EndUpdate()
            ServiceRegistry.GetMainForm4().isModified = False
            ServiceRegistry.GetMainForm4().UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Marks rows whose source is at or below ValueEdit. With ValueEdit 50, the value 50 gives True
    ''' and 50.01 gives False.
    ''' </summary>
    Private Sub ValueApplyButton_Click(sender As Object, e As EventArgs) Handles ValueApplyButton.Click
        Dim grid As GridControl = ServiceRegistry.GetMainForm4().MainGrid
        Dim view As GridView = ServiceRegistry.GetMainForm4().MainGridView
        view.Columns.ColumnByFieldName("")
        Dim targetColumn As GridColumn = view.Columns.ColumnByFieldName("&Columns")
        Dim sourceColumn As GridColumn = view.Columns.ColumnByFieldName("")

        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = True
        ProgressBar.Properties.Maximum = rowcount
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ServiceRegistry.GetMainForm4().isModified = True
            grid.BeginUpdate()
            ' The form is disabled before the loop because the loop calls DoEvents. Finally
            ' re-enables it on both paths.
            Me.Enabled = False
            Dim im As Integer
            For im = 0 To view.DataRowCount - 1
                Me.ProgressBar.PerformStep()
                ProgressBar.Update()
                ' DoEvents lets the bar and wait form repaint on every row. The form is disabled
                ' for the pass, so no other handler on it can start before the loop ends.
                Application.DoEvents()
                If view.GetRowCellValue(im, sourceColumn) <= ValueEdit.EditValue Then
                    view.SetRowCellValue(im, targetColumn, True)
                Else
                    view.SetRowCellValue(im, targetColumn, False)
                End If
            Next im
            GridHelper.ShowErrorAlert(TranslationModule.Translate(""), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Enabled = True
            grid.EndUpdate()
            ServiceRegistry.GetMainForm4().isModified = False
            ServiceRegistry.GetMainForm4().UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Compares each row against a bound taken from a queried table row with the same key.
    ''' SelectAllCheck chooses which field of that row serves as the bound.
    ''' </summary>
    Private Sub TableLookupButton_Click(sender As Object, e As EventArgs) Handles TableLookupButton.Click
        Dim grid As GridControl = ServiceRegistry.GetMainForm4().MainGrid
        Dim view As GridView = ServiceRegistry.GetMainForm4().MainGridView
        Dim targetColumn As GridColumn
        Dim valueField As String
        Dim keyColumn As GridColumn = view.Columns.ColumnByFieldName("")
        targetColumn = view.Columns.ColumnByFieldName("&Columns")
        Dim compareColumn As GridColumn = view.Columns.ColumnByFieldName("")

        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = True
        ProgressBar.Properties.Maximum = rowcount
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The query text is built from several qualified paths, and the result is loaded into
            ' PriceListTable.
            Dim apsql As String = "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "37923") & "" & DataAccess.BuildQualifiedPath("", "37923") & ""
            PriceListTable = DataAccess2.FillDataTable(apsql, "")
            ' A primary key is required by Rows.Find. If the query returns duplicate key values,
            ' setting it throws, and the Catch shows the message.
            PriceListTable.PrimaryKey = New DataColumn() {PriceListTable.Columns("")}
            ' isModified and BeginUpdate come only after the table has loaded, so a failed query
            ' leaves the grid cells untouched.
            ServiceRegistry.GetMainForm4().isModified = True
            grid.BeginUpdate()
            Me.Enabled = False
            If SelectAllCheck.Checked = True Then
                valueField = ""
            Else
                valueField = ""
            End If
            Dim im As Integer
            For im = 0 To view.DataRowCount - 1
                Me.ProgressBar.PerformStep()
                ProgressBar.Update()
                Application.DoEvents()
                ' Find matches the grid row's key value against the table's primary key column. It
                ' returns Nothing when no row has that key.
                PriceListRow = PriceListTable.Rows.Find(view.GetRowCellValue(im, keyColumn))
                If PriceListRow Is Nothing Then
                    ' A row with no match in the table produces a ten-second alert naming it. Its
                    ' target cell keeps its previous value.
                    GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(""), view.GetRowCellValue(im, "")), 10000)
                ElseIf view.GetRowCellValue(im, compareColumn) <= PriceListRow(valueField) Then
                    view.SetRowCellValue(im, targetColumn, True)
                Else
                    view.SetRowCellValue(im, targetColumn, False)
                End If
            Next im
            GridHelper.ShowErrorAlert(TranslationModule.Translate(""), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Enabled = True
            grid.EndUpdate()
            ServiceRegistry.GetMainForm4().isModified = False
            ServiceRegistry.GetMainForm4().UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Marks rows by whether their key appears in a queried table. With AllowEmptyCheck checked,
    ''' found rows get True and missing rows get False; unchecked reverses both.
    ''' </summary>
    Private Sub FlagFromTableButton_Click(sender As Object, e As EventArgs) Handles FlagFromTableButton.Click
        Dim grid As GridControl = ServiceRegistry.GetMainForm4().MainGrid
        Dim view As GridView = ServiceRegistry.GetMainForm4().MainGridView
        Dim flagTable As DataTable
        Dim targetColumn As GridColumn = view.Columns.ColumnByFieldName("&Columns")
        Dim keyColumn As GridColumn = view.Columns.ColumnByFieldName("")

        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = True
        ProgressBar.Properties.Maximum = rowcount
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim apsql As String = "" & DatabaseHelper.LineSeparator & ""
            flagTable = DatabaseHelper.FillTable(apsql, "", DatabaseHelper.BuildRecordText(0, String.Empty))
            ' The key is set so that Find can be used in the loop. Only membership is tested here;
            ' no field of the found row is read.
            flagTable.PrimaryKey = New DataColumn() {flagTable.Columns("")}
            ServiceRegistry.GetMainForm4().isModified = True
            grid.BeginUpdate()
            Me.Enabled = False
            Dim im As Integer
            For im = 0 To view.DataRowCount - 1
                Me.ProgressBar.PerformStep()
                ProgressBar.Update()
                Application.DoEvents()
                PriceListRow = flagTable.Rows.Find(view.GetRowCellValue(im, keyColumn))
                If PriceListRow Is Nothing Then
                    ' Unlike the table-lookup pass, a missing key does not raise an alert; it
                    ' simply writes the inverse of AllowEmptyCheck.
                    view.SetRowCellValue(im, targetColumn, Not AllowEmptyCheck.Checked)
                Else
                    view.SetRowCellValue(im, targetColumn, AllowEmptyCheck.Checked)
                End If
            Next im
            GridHelper.ShowErrorAlert(TranslationModule.Translate(""), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Enabled = True
            grid.EndUpdate()
            ServiceRegistry.GetMainForm4().isModified = False
            ServiceRegistry.GetMainForm4().UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Only relabels the box. FlagFromTableButton reads its Checked state to decide what found and
    ''' missing keys receive.
    ''' </summary>
    Private Sub AllowEmptyCheck_CheckedChanged(sender As Object, e As EventArgs) Handles AllowEmptyCheck.CheckedChanged
        Try
            If AllowEmptyCheck.Checked = True Then
                AllowEmptyCheck.Text = TranslationModule.Translate("Create home delivery price if not exists.")
            Else
                AllowEmptyCheck.Text = TranslationModule.Translate("")
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Only relabels the box. TableLookupButton reads its Checked state to pick which field of the
    ''' found row is the bound.
    ''' </summary>
    Private Sub SelectAllCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SelectAllCheck.CheckedChanged
        Try
            If SelectAllCheck.Checked = True Then
                SelectAllCheck.Text = TranslationModule.Translate("Select All")
            Else
                SelectAllCheck.Text = TranslationModule.Translate("")
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Only relabels the box. ExtraButton reads its Checked state to decide what empty and
    ''' non-empty sources receive.
    ''' </summary>
    Private Sub ExtraCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ExtraCheck.CheckedChanged
        Try
            If ExtraCheck.Checked = True Then
                ExtraCheck.Text = TranslationModule.Translate("Create Delivery order copy")
            Else
                ExtraCheck.Text = TranslationModule.Translate("")
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Marks rows by whether the source is empty according to AppHelper.IsNullOrEmptyValue. With
    ''' ExtraCheck checked, non-empty rows get True and empty rows get False; unchecked reverses
    ''' both.
    ''' </summary>
    Private Sub ExtraButton_Click(sender As Object, e As EventArgs) Handles ExtraButton.Click
        Dim grid As GridControl = ServiceRegistry.GetMainForm4().MainGrid
        Dim view As GridView = ServiceRegistry.GetMainForm4().MainGridView
        view.Columns.ColumnByFieldName("")
        Dim targetColumn As GridColumn = view.Columns.ColumnByFieldName("&Columns")
        Dim sourceColumn As GridColumn = view.Columns.ColumnByFieldName("")

        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = True
        ProgressBar.Properties.Maximum = rowcount
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ServiceRegistry.GetMainForm4().isModified = True
            grid.BeginUpdate()
            Me.Enabled = False
            Dim im As Integer
            For im = 0 To view.DataRowCount - 1
                Me.ProgressBar.PerformStep()
                ProgressBar.Update()
                Application.DoEvents()
                If AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(im, sourceColumn)) = True Then
                    view.SetRowCellValue(im, targetColumn, Not ExtraCheck.Checked)
                Else
                    view.SetRowCellValue(im, targetColumn, ExtraCheck.Checked)
                End If
            Next im
            GridHelper.ShowErrorAlert(TranslationModule.Translate(""), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Enabled = True
            grid.EndUpdate()
            ServiceRegistry.GetMainForm4().isModified = False
            ServiceRegistry.GetMainForm4().UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Marks rows whose "Default Service" value equals the lookup editor's current text. An empty
    ''' value always gives False, whatever the lookup shows.
    ''' </summary>
    Private Sub MatchButton_Click(sender As Object, e As EventArgs) Handles MatchButton.Click
        Dim grid As GridControl = ServiceRegistry.GetMainForm4().MainGrid
        Dim view As GridView = ServiceRegistry.GetMainForm4().MainGridView
        view.Columns.ColumnByFieldName("")
        Dim targetColumn As GridColumn = view.Columns.ColumnByFieldName("&Columns")
        Dim sourceColumn As GridColumn = view.Columns.ColumnByFieldName("Default Service")

        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = True
        ProgressBar.Properties.Maximum = rowcount
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ServiceRegistry.GetMainForm4().isModified = True
            ' Like ApplyButton and RangeApplyButton, this pass keeps the form enabled and never
            ' calls DoEvents, so no other handler can run until the loop ends.
            grid.BeginUpdate()
            Dim im As Integer
            For im = 0 To view.DataRowCount - 1
                Me.ProgressBar.PerformStep()
                ProgressBar.Update()
                ' The emptiness test runs before the equality test, so an empty cell is never
                ' compared with the lookup text.
                If Not AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(im, sourceColumn)) Then
                    ' The cell value is compared with the displayed text of the lookup, not with
                    ' its EditValue.
                    If view.GetRowCellValue(im, sourceColumn) = LookupEdit.Text Then
                        view.SetRowCellValue(im, targetColumn, True)
                    Else
                        view.SetRowCellValue(im, targetColumn, False)
                    End If
                Else
                    view.SetRowCellValue(im, targetColumn, False)
                End If
            Next im
            GridHelper.ShowErrorAlert(TranslationModule.Translate(""), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            grid.EndUpdate()
            ServiceRegistry.GetMainForm4().isModified = False
            ServiceRegistry.GetMainForm4().UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
