' Imports a delimited text file into the form and holds several small handlers that open related
' forms. ImportFile reads the first line into the header editors, then turns each later line into
' a new row of _gridView2, using a scalar query keyed on the line's first field. The wait form
' appears only after a file is chosen. It is closed before any message box and again in every
' Finally block. The other handlers open owned forms with AddOwnedForm, so each new window is tied
' to this form.
Imports System.IO
Imports System.Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' The sender and e arguments are not read, which is why the menu handler can pass Nothing for
    ''' both.
    ''' </summary>
    Private Sub ImportFile(sender As Object, e As EventArgs)
        Dim sr As StreamReader = Nothing
        Try

            Dim fileName As String
            ' The dialog opens in the folder kept in settings, or in the startup
            ' folder when no value is stored. An empty name ends the import before the wait form
            ' appears.
            fileName = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144130682), String.Empty, False, TranslationModule.Translate(CallerVerifier.GetString2(-1142725632)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144130721), Application.StartupPath))
            If fileName.Length = 0 Then Exit Sub
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim t As String = CallerVerifier.GetString2(-1143001173)
            sr = New StreamReader(fileName, Encoding.GetEncoding(1253))
            Dim line As String
            ' Only the even positions of the split line are used: 0, 2, 4 and 6 here, and 0
            ' through 12 for data rows.
            line = sr.ReadLine()
            Dim values As String()
            Try
                values = line.Split(t)
                DateEditor.Text = values(0)
                TimeEditor.Text = values(2)
                SeventhTextBox.Text = values(4)
                SecondTextBox2.Text = values(6)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142725169)), 10000)
            End Try
            While (Not sr.EndOfStream)
                line = sr.ReadLine()
                values = line.Split(t)
                Try
                    ' The scalar result does two jobs: a value of 0 rejects the row, and any other
                    ' value is written into the grid's first column.
                    Dim count As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142725272) & values(0).Replace("'", "''") & CallerVerifier.GetString2(-1144101247))
                    If count = 0 Then
                        ' Once closed here, the wait form is not shown again, so the remaining
                        ' rows import without it.
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142725284)), values(0)) & CallerVerifier.GetString2(-1144108132) & values(2), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else

                        ' Commits any pending edit on the focused row before AddNewRow moves the
                        ' focus, so that edit is not lost.
                        _gridView2.CloseEditor()
                        _gridView2.UpdateCurrentRow()
                        _gridView2.AddNewRow()
                        ' Each column is focused before its cell is set, so the new row is always
                        ' the target of FocusedRowHandle.
                        _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144315611))
                        _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)), count)
                        _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144123753))
                        _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753)), values(2))
                        _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144126548))
                        _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548)), values(4))

                        _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144212035))
                        _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), values(6))
                        _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144125052))
                        _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144125052)), values(8))

                        _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144123361))
                        _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123361)), values(10))

                        _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144123118))
                        _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123118)), values(12))

                        ' Commits the filled row so that it is complete before the totals are
                        ' recalculated.
                        _gridView2.CloseEditor()
                        _gridView2.UpdateCurrentRow()

                        ' Leaves only the newly added row selected and gives the grid the keyboard
                        ' focus.
                        _gridView2.ClearSelection()
                        _gridView2.SelectRow(_gridView2.FocusedRowHandle)
                        _gridControl.Select()

                    End If
                Catch ex As Exception
                    ' A row with fewer than three fields shows an empty value in this message, and
                    ' the import goes on with the next row.
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144246616) & If(values.Length > 2, values(2), String.Empty) & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Runs after every data line, including rejected or failed ones, so the totals
                    ' always match the grid.
                    RecalculateTotals()
                End Try
            End While
            sr.Close()
            sr.Dispose()
            ' Reached after the last line even when some rows were rejected or raised errors.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143554283)), 5000)
        Catch ex As Exception
            ' Closing the wait form first keeps it from covering the error box; the Finally block
            ' closes it again and disposes the reader.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142724929) + ex.Message.ToString, CallerVerifier.GetString2(-1144101147))
        Finally
            SplashScreenManager.CloseForm(False)
            If sr IsNot Nothing Then sr.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Menu entry point that routes to ImportFile.
    ''' </summary>
    Private Sub ImportItemClicked(sender As Object, e As ItemClickEventArgs)

        ImportFile(Nothing, Nothing)
    End Sub

    Private Sub OpenNewForm(sender As Object, e As EventArgs)
        Try


            ' Unlike EditFocusedRow, this passes the NotesMemo2 editor and no grid view or column.
            Dim FRM As TextEntryForm = New TextEntryForm(TranslationModule.Translate(CallerVerifier.GetString2(-1144293231)), NotesMemo2, 1, String.Empty, Nothing, Nothing)
            AddOwnedForm(FRM)
            FRM.Show()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub EditFocusedRow(sender As Object, e As EventArgs)

        Try
            ' Editing needs a value in the first column, the one filled from the import's scalar
            ' result, and the focused handle must not be a group row. Otherwise an error box is
            ' shown.
            If Not AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))) And Not _gridView2.IsGroupRow(_gridView2.FocusedRowHandle) Then
                ' The cell's current text, or an empty string, becomes the entry form's starting
                ' text. The grid and column are passed along with it.
                Dim LOAI As String = AppHelper.ToStringOrEmpty(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123118))))
                Dim FRM As TextEntryForm = New TextEntryForm(TranslationModule.Translate(CallerVerifier.GetString2(-1144293231)), Nothing, 1, LOAI, _gridView2, _gridView2.Columns(CallerVerifier.GetString2(-1144123118)))
                AddOwnedForm(FRM)
                FRM.Show()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142077147)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub EditRowClicked(sender As Object, e As EventArgs)

        EditFocusedRow(Nothing, Nothing)
    End Sub

    Private Sub MarkDirty2(sender As Object, e As EventArgs)

        _isDirty = True

    End Sub

    ''' <summary>
    ''' PopulateViewColumns rebuilds the popup's columns, so they can only be hidden after it runs.
    ''' The first column and one named column are hidden, then best-fit resizes the popup before it
    ''' opens.
    ''' </summary>
    Private Sub SetupLookUpPopup(sender As Object, e As EventArgs)

        Try
            SearchLookUp.Properties.PopulateViewColumns()
            SearchLookUp.Properties.View.Columns(0).Visible = False
            SearchLookUp.Properties.View.Columns(CallerVerifier.GetString2(-1144224148)).Visible = False

            SearchLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SearchLookUp.Properties.View.BestFitColumns()
            SearchLookUp.ShowPopup()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub OpenSelectedRecord(sender As Object, e As EventArgs)
        Try
            ' A value that passes validation opens the grid editor for that numeric key. Otherwise
            ' the general lookup editor opens for the same control.
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) Then

                FormLauncher.OpenLookUpEditGrid(Me, CInt(SearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SearchLookUp, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, SearchLookUp)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ShowSharedForm(sender As Object, e As EventArgs)
        ' Passing Me makes this form the owner of the shared form.
        AppHost.AppHost.GetSharedForm().Show(Me)
    End Sub

    Private Sub OpenDetailForm3(sender As Object, e As ItemClickEventArgs)
        Try
            ' With _recordId at 0, only the message appears. The Finally block still runs and
            ' re-enables ContinueButton.
            If _recordId = 0 Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

            ' The button stays disabled while the editor is being created and is re-enabled in
            ' Finally on every path.
            ContinueButton.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' If an owned form under that name can be activated, no second editor is created. The
            ' Finally block still closes the wait form.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then Exit Sub

            Dim frm As DocumentEditorForm = New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, _formTitle, CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144101327), _recordId, String.Empty)
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ContinueButton.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
End Class
