''' <summary>
''' Runs bulk edits over one column of the grid view passed in by the caller: find-and-replace of
''' text, adding text taken from another column or a typed value, and a count of repeated values
''' that is logged to a second grid view. Each button handler checks the 1-based column number the
''' user typed and walks every data row. It steps a progress bar and pumps window messages on each
''' row, then shows a summary alert at the end. The shared IsBulkEditRunning flag is set at the
''' start of each handler and cleared in its Finally block. Because DoEvents lets clicks and close
''' requests through mid-loop, the flag makes other clicks be ignored and closing the form be
''' cancelled until the running edit ends.
''' </summary>
Public NotInheritable Class ColumnBulkEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private MyGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Private MyGridDuplicate As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Set only while a button handler runs; read by FormClosing and by the first line of each
    ''' handler.
    ''' </summary>
    Private IsBulkEditRunning As Boolean

    ''' <summary>
    ''' vGrid is the view that is read and edited; vGridDuplicate only receives the duplicate report
    ''' rows.
    ''' </summary>
    Sub New(ByVal vGrid As DevExpress.XtraGrid.Views.Grid.GridView, ByVal vGridDuplicate As DevExpress.XtraGrid.Views.Grid.GridView)
        Me.InitializeComponent()

        MyGrid = vGrid
        MyGridDuplicate = vGridDuplicate

    End Sub

    Private Sub ColumnBulkEditForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The Try is empty, so only the Finally does any work: the form's captions are translated
        ' each time it loads.
        Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub ColumnBulkEditForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsBulkEditRunning Then
            ' Closing mid-loop is refused because the loop keeps writing to the progress bar,
            ' status label and grid after each DoEvents call.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The data source index of every data row, in the current view order. The edit loops map
    ''' each back to its row handle, so a re-sort caused by an edit neither skips nor repeats a
    ''' row.
    ''' </summary>
    Private Function GetSourceRows() As List(Of Integer)
        Dim SourceRows As New List(Of Integer)
        For j As Integer = 0 To MyGrid.DataRowCount - 1
            SourceRows.Add(MyGrid.GetDataSourceRowIndex(j))
        Next
        Return SourceRows
    End Function

    Private Sub ReplaceButton_Click(sender As Object, e As EventArgs) Handles ReplaceButton.Click
        ' A second click can arrive through Application.DoEvents inside a running loop; it is
        ' dropped here rather than starting a nested edit.
        If IsBulkEditRunning Then Exit Sub
        Try
            IsBulkEditRunning = True
            ' The column number is 1-based: with 5 columns, 5 selects Columns(4) and 6 is rejected
            ' here. Exit Sub inside the Try still runs the Finally, so the flag is cleared.
            If ColumnIndexEdit.EditValue > MyGrid.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Coloana {0} nu exist! Coloana maxima {1}"), ColumnIndexEdit.Text, MyGrid.Columns.Count), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' With both empty there is nothing to do. An empty find with a non-empty replacement
            ' switches to fill mode below, and a non-empty find with an empty replacement deletes
            ' every match.
            If FindTextEdit.Text.Length = 0 And ReplaceTextEdit.Text.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunt specificate valorile pentru inlocuire"), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim cTextpr As String = String.Empty
            Dim inlocuite As Int32 = 0
            ' Resolved once before the loop, so the same column object is used for every row.
            Dim ColumnNeed As DevExpress.XtraGrid.Columns.GridColumn = MyGrid.Columns(Convert.ToInt32(ColumnIndexEdit.EditValue) - 1)
            If MyGrid.DataRowCount > 0 Then
                Me.ProgressBar.Properties.Step = 1
                Me.ProgressBar.Properties.PercentView = False
                ' One step per data row, so the bar is full when the last row has been visited.
                Me.ProgressBar.Properties.Maximum = MyGrid.DataRowCount
                Me.ProgressBar.Properties.Minimum = 0
                Me.ProgressBar.EditValue = 0
                Dim sText As String
                ' The rows are taken in their view order before any edit, and each is found again
                ' by its data source index.
                Dim SourceRows As List(Of Integer) = GetSourceRows()
                ' The upper bound is evaluated once when the For starts, so it matches the size of
                ' SourceRows taken just above.
                For i As Integer = 0 To MyGrid.DataRowCount - 1
                    Dim RowHandle As Integer = MyGrid.GetRowHandle(SourceRows(i))
                    cTextpr = (i + 1).ToString + TranslationModule.Translate(" inlocuit")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' Lets the progress bar and status text repaint during a long run; it is also
                    ' the reason the reentrancy flag is needed.
                    Application.DoEvents()
                    StatusLabel.Text = cTextpr
                    Me.Refresh()

                    MyGrid.FocusedRowHandle = RowHandle
                    MyGrid.MakeRowVisible(MyGrid.FocusedRowHandle)

                    ' Null cells are skipped entirely: they are neither filled nor counted, even
                    ' in fill mode.
                    If Not MyGrid.GetRowCellValue(RowHandle, ColumnNeed) Is DBNull.Value Then
                        Dim sTextNew As String = CStr(MyGrid.GetRowCellValue(RowHandle, ColumnNeed))
                        sText = sTextNew

                        ' Fill mode: only a cell whose text AppHelper.IsNullOrEmptyValue accepts
                        ' gets the replacement, so with replacement "N/A" an empty cell becomes
                        ' "N/A" and "abc" stays "abc".
                        If FindTextEdit.Text.Length = 0 Then
                            If AppHelper.IsNullOrEmptyValue(sTextNew) Then
                                sTextNew = ReplaceTextEdit.Text
                            End If
                        Else
                            ' String.Replace changes every occurrence and is case-sensitive:
                            ' "abab" with find "ab" and replace "x" becomes "xx".
                            sTextNew = sTextNew.Replace(FindTextEdit.Text, ReplaceTextEdit.Text)
                        End If

                        ' Only a changed cell is counted, yet the value is written back for every
                        ' non-null cell.
                        If Not sText = sTextNew Then
                            inlocuite = inlocuite + 1
                        End If

                        MyGrid.BeginUpdate()
                        MyGrid.SetRowCellValue(RowHandle, ColumnNeed, sTextNew)
                        MyGrid.EndUpdate()
                    End If

                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("In tabel nu sunt inregistrari"), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            ' Reports the count of changed cells, which is 0 when the table was empty and the
            ' warning above was shown.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} continutului celulelor inlocuit!"), inlocuite), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            IsBulkEditRunning = False
        End Try
    End Sub

    Private Sub PrependButton_Click(sender As Object, e As EventArgs) Handles PrependButton.Click
        If IsBulkEditRunning Then Exit Sub
        Try
            IsBulkEditRunning = True
            ' Same 1-based bound as in the replace handler; the Finally still clears the flag on
            ' this exit.
            If ColumnIndexEdit.EditValue > MyGrid.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Coloana {0} nu exist! Coloana maxima {1}"), ColumnIndexEdit.Text, MyGrid.Columns.Count), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' When a source column is given, its number is checked and ValueEdit is ignored;
            ' otherwise a typed value is required.
            If SourceColumnEdit.Text <> "" Then
                If SourceColumnEdit.EditValue > MyGrid.Columns.Count Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Coloana {0} nu exist! Coloana maxima {1}"), SourceColumnEdit.Text, MyGrid.Columns.Count), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                If ValueEdit.Text.Length = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nu sunt specificate valorile pentru adaugare"), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If


            Dim cTextpr As String = String.Empty
            Dim inlocuite As Int32 = 0
            Dim ColumnNeed As DevExpress.XtraGrid.Columns.GridColumn = MyGrid.Columns(Convert.ToInt32(ColumnIndexEdit.EditValue) - 1)
            Dim ColumnNew As DevExpress.XtraGrid.Columns.GridColumn = Nothing
            If SourceColumnEdit.Text <> "" Then
                ColumnNew = MyGrid.Columns(Convert.ToInt32(SourceColumnEdit.EditValue) - 1)
            End If

            ' Taken before the first write, for the reason given on GetSourceRows.
            Dim SourceRows As List(Of Integer) = GetSourceRows()

            If MyGrid.DataRowCount > 0 Then
                Me.ProgressBar.Properties.Step = 1
                Me.ProgressBar.Properties.PercentView = False
                Me.ProgressBar.Properties.Maximum = MyGrid.DataRowCount
                Me.ProgressBar.Properties.Minimum = 0
                Me.ProgressBar.EditValue = 0
                For i As Integer = 0 To MyGrid.DataRowCount - 1
                    cTextpr = (i + 1).ToString + TranslationModule.Translate(" inlocuit")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    StatusLabel.Text = cTextpr
                    Me.Refresh()

                    ' Each stored data source index is mapped back to the row's current handle
                    ' before it is focused and edited.
                    Dim RowHandle As Integer = MyGrid.GetRowHandle(SourceRows(i))
                    MyGrid.FocusedRowHandle = RowHandle
                    MyGrid.MakeRowVisible(MyGrid.FocusedRowHandle)

                    ' The current text is read through AppHelper.ToStringOrEmpty, and the added
                    ' text is placed after it, not before.
                    Dim sTextOld As String = AppHelper.ToStringOrEmpty(MyGrid.GetRowCellValue(RowHandle, ColumnNeed))
                    Dim sTextNew As String
                    If SourceColumnEdit.Text <> "" Then
                        sTextNew = AppHelper.ToStringOrEmpty(MyGrid.GetRowCellValue(RowHandle, ColumnNew))
                    Else
                        sTextNew = ValueEdit.Text
                    End If

                    ' Rows whose added text is empty are left untouched and not counted. This can
                    ' only happen with a source column, since a typed value was required above.
                    If sTextNew.Length > 0 Then
                        MyGrid.BeginUpdate()
                        ' With AddSpaceCheck on, old "Ion" and added "Pop" give "Ion Pop"; with it
                        ' off they give "IonPop".
                        MyGrid.SetRowCellValue(RowHandle, ColumnNeed, sTextOld & IIf(AddSpaceCheck.Checked, " ", String.Empty) & sTextNew)
                        inlocuite = inlocuite + 1
                        MyGrid.EndUpdate()
                    End If

                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("In tabel nu sunt inregistrari"), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} continutului celulelor inlocuit!"), inlocuite), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            IsBulkEditRunning = False
        End Try


    End Sub

    Private Sub DuplicatesButton_Click(sender As Object, e As EventArgs) Handles DuplicatesButton.Click
        If IsBulkEditRunning Then Exit Sub
        Try
            IsBulkEditRunning = True
            If ColumnIndexEdit.EditValue > MyGrid.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("Coloana {0} nu exist! Coloana maxima {1}"), ColumnIndexEdit.Text, MyGrid.Columns.Count), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The duplicate view goes through GridHelper.BindNoteColumn before any report row is
            ' added to it.
            GridHelper.BindNoteColumn(MyGridDuplicate.GridControl, MyGridDuplicate, False)

            Dim cTextpr As String = String.Empty
            Dim ColumnNeedList As List(Of String) = New List(Of String)
            Dim ColumnNeed As DevExpress.XtraGrid.Columns.GridColumn = MyGrid.Columns(Convert.ToInt32(ColumnIndexEdit.EditValue) - 1)

            If MyGrid.DataRowCount > 0 Then
                Me.ProgressBar.Properties.Step = 1
                Me.ProgressBar.Properties.PercentView = False
                Me.ProgressBar.Properties.Maximum = MyGrid.DataRowCount
                Me.ProgressBar.Properties.Minimum = 0
                Me.ProgressBar.EditValue = 0
                For i As Integer = 0 To MyGrid.DataRowCount - 1
                    cTextpr = (i + 1).ToString + TranslationModule.Translate(" inlocuit")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    StatusLabel.Text = cTextpr
                    Me.Refresh()

                    ' Plain loop indexes serve as row handles here, which is sound because this
                    ' loop only reads, so no edit can re-sort rows under it.
                    MyGrid.FocusedRowHandle = i
                    MyGrid.MakeRowVisible(MyGrid.FocusedRowHandle)

                    Dim sText As String = AppHelper.ToStringOrEmpty(MyGrid.GetRowCellValue(i, ColumnNeed))

                    ' Blank and whitespace-only values are skipped, but kept values are not
                    ' trimmed, so "a" and "a " count as different values.
                    If sText.Trim.Length > 0 Then
                        ColumnNeedList.Add(sText)
                    End If

                Next

                ' GroupBy uses the default string comparer, so matching is exact and
                ' case-sensitive: the list x, x, y yields x with Count 2 and y with Count 1.
                Dim DupCount = ColumnNeedList.GroupBy(Function(x) x).Select(Function(g) New With {g.Key, .Count = g.Count()})
                For Each c In DupCount
                    ' Only values seen more than once produce a report row, one row per distinct
                    ' value.
                    If c.Count > 1 Then
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Valoarea {0} exista inregistrata de {1} ori"), c.Key, c.Count), MyGridDuplicate, Nothing, String.Empty, False)
                    End If
                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("In tabel nu sunt inregistrari"), TranslationModule.Translate("Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            ' Runs even when the table was empty, switching the form returned by
            ' ServiceRegistry.GetDataEntryForm6 to its tabPage2.
            ServiceRegistry.GetDataEntryForm6().tabControl1.SelectedTabPage = ServiceRegistry.GetDataEntryForm6().tabPage2
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Task-ul de verificare randamente s-a terminat, verifica erorile..."), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            IsBulkEditRunning = False
        End Try
    End Sub

End Class
