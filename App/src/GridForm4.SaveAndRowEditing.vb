' Saves the form's grid and handles row-level editing for it. A cell edit can run database lookups
' that fill two dependent columns. A new row gets fixed defaults plus stored settings, and row
' validation requires nine columns to be filled. Delete removes the selected rows after the user
' confirms. Saving goes through GridHelper.SaveModifiedGridRows, which takes the form's key, cache
' path, filter, lookup values and the same _pendingChanges collection the delete path uses.
' Function keys and menu items call the same handlers, and four launchers open a child form for
' the focused row, or bring back one that is already open.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridForm4
    Inherits XtraForm

    ''' <summary>
    ''' While True, OnCellValueChanged returns at once, so a grid being filled by code does not
    ''' start the lookup queries.
    ''' </summary>
    Dim isloading As Boolean

    ''' <summary>
    ''' ExportButton stays disabled while the save runs, and the Finally turns it back on even if
    ''' saving throws. The grid is reloaded only when both conditions hold: the call is an autosave
    ''' and SaveModifiedGridRows returned True. A failed or manual save leaves the grid's rows as
    ''' they are.
    ''' </summary>
    Private Sub SaveChanges(_autoSave As Boolean)
        Try

            ExportButton.Enabled = False

            ' The save uses the form's shared state (_recordKey, _cacheFilePath, _filter,
            ' _keyColumns, _lookupValues, _pendingChanges), so any row deleted through
            ' OnDeleteKeyDown reaches the save through _pendingChanges.
            If GridHelper.SaveModifiedGridRows(Me, DataView, _recordKey, _cacheFilePath, _initialFocusValue, _filter, _keyColumns, _lookupValues, _pendingChanges, Nothing, Nothing, False) Then

                If _autoSave Then

                    ' The reload runs only after a successful save, so the grid shows the stored
                    ' rows again.
                    LoadData()

                End If


            End If

        Catch

        Finally
            ExportButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' SetRowCellValue raises CellValueChanged again inside this handler. IsModified works as a
    ''' one-shot guard: it is set to True just before writing, and the nested event that follows
    ''' sees it, clears it and exits without doing any lookups. A write made while the flag is False
    ''' is handled as an ordinary edit.
    ''' </summary>
    Private Sub OnCellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
        Try
            If isloading Then Exit Sub

            ' The first nested event after a guarded write ends here and consumes the flag. Any
            ' later write in the same branch therefore runs the handler's column checks.
            If IsModified Then
                IsModified = False
                Exit Sub
            End If

            ' The first branch chains two scalar queries. The watched cell's value is placed
            ' between two fixed SQL pieces. That query's result goes into the first dependent
            ' column and is also fed into the second query, whose result goes into the second
            ' dependent column. For example, a source value of 12 runs the first query with "12"
            ' and might return 5. The second query then runs with "5", and 5 and its result are
            ' written.
            If e.Column.Name = CallerVerifier.GetString2(-1143129676) Then
                If Not AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144232159)))) Then

                    ' CInt throws if the cell holds something that is not numeric. The outer Catch
                    ' then discards the exception, and neither dependent column is changed.
                    Dim wh1 As Integer = CInt(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144232159))))
                    IsModified = True
                    Dim intQTy As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144198129) & wh1 & CallerVerifier.GetString2(-1144253922))
                    Dim sum As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144198026) & intQTy.ToString() & CallerVerifier.GetString2(-1144253922))
                    ' Reads use e.RowHandle but writes use FocusedRowHandle. These are the same
                    ' row when the user is editing in the focused row.
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144232081)), intQTy)
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144231981)), sum)
                    ' The flag is reset here in case the second write raised no event that cleared
                    ' it.
                    IsModified = False
                Else
                    ' When the source cell is empty, only the first dependent column is cleared.
                    ' This write is not guarded by IsModified, so the event it raises goes through
                    ' the column checks.
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144232081)), DBNull.Value)
                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143129701) Then
                ' The second branch recomputes only the second dependent column, from the value
                ' now in the first one, using the same second query as above.
                If Not AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144232081)))) Then

                    Dim intQTy As Integer = CInt(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144232081))))
                    IsModified = True
                    Dim sum As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144198026) & intQTy.ToString() & CallerVerifier.GetString2(-1144253922))
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144231981)), sum)
                    IsModified = False
                Else
                    ' Clearing the column is wrapped in the guard, so the resulting event is
                    ' swallowed instead of being handled as an edit.
                    IsModified = True
                    DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144231981)), DBNull.Value)
                    IsModified = False
                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143129750) Then
                If Not AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144231981)))) Then
                    Dim intQuantity = CInt(DataView.GetRowCellValue(e.RowHandle, DataView.Columns(CallerVerifier.GetString2(-1144231981))))

                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub OnInvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction stops the grid from showing its own message box or throwing when OnValidateRow
        ' marks a row invalid.
        e.ExceptionMode = ExceptionMode.NoAction

    End Sub

    ''' <summary>
    ''' Each listed column is checked against the same event args. Six of these nine columns get
    ''' fixed non-null defaults in InitializeNewRow, and one more gets a stored setting. A new row
    ''' therefore mainly depends on the user filling the other two. The first listed column also
    ''' supplies the text argument passed to the child forms below.
    ''' </summary>
    Private Sub OnValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim View As GridView = sender
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144249907), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144249874), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144123356), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144234504), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144034262), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144234168), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144234964), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144234641), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144235991), e, True)


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The question uses YesNoCancel with the second button (No) as the default. Only an explicit
    ''' Yes deletes, and pressing Enter leaves the rows alone.
    ''' </summary>
    Private Sub OnDeleteKeyDown(sender As Object, e As KeyEventArgs) Handles DataView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

            ' Deleted rows are handed over together with _pendingChanges and _initialFocusValue,
            ' the same state SaveChanges passes on.
            GridHelper.CollectAndDeleteSelectedRows(DataView, _pendingChanges, _initialFocusValue)
        End If
    End Sub

    Private Sub CommitEditsFromMenu(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        ' F6 in OnFunctionKeyDown calls the same CommitEdits.
        CommitEdits(Nothing, Nothing)
    End Sub

    Private Sub ResetSelection(sender As Object, e As EventArgs)
        ' Does the same as F7: it calls ExportSelectedRows.
        ExportSelectedRows(Nothing, Nothing)
    End Sub

    Private Sub AddRow(sender As Object, e As EventArgs)

        ' AddNewRow raises InitNewRow, so the row is seeded by InitializeNewRow.
        DataView.AddNewRow()

    End Sub

    Private Sub SelectAllRows(sender As Object, e As EventArgs)

        DataView.SelectAll()

    End Sub

    Private Sub ClearSelection6(sender As Object, e As EventArgs)

        DataView.ClearSelection()

    End Sub

    ''' <summary>
    ''' F5 calls this handler directly, passing Nothing for both arguments.
    ''' </summary>
    Private Sub AddNewRowFromMenu(sender As Object, e As ItemClickEventArgs)

        DataView.AddNewRow()

    End Sub

    ''' <summary>
    ''' Seeds a new row by writing to FocusedRowHandle, so it depends on the new row being the
    ''' focused row while InitNewRow runs. Numeric columns get 0.0, 1.0 or 0, flags get True or
    ''' False, and the date column gets today's date with no time part. Any failure is swallowed,
    ''' which can leave later columns unseeded.
    ''' </summary>
    Private Sub InitializeNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        Try

            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234504)), 0.0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144034262)), True)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234641)), False)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235991)), False)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235068)), 0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144123356)), 1.0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234964)), 1.0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144236765)), Today.Date)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234881)), 0.0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234869)), 0.0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234812)), 0.0)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144231770)), 0.0)

            ' The remaining five columns are filled from DataAccess.SettingsKey, looking up each
            ' value by the same name as its column. If no value is stored, the cell is set to
            ' DBNull.Value, which counts as empty for the validation above.
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234482)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234482), DBNull.Value))
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234065)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234065), DBNull.Value))
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144250294)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144250294), DBNull.Value))
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234168)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234168), DBNull.Value))
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144234385)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234385), DBNull.Value))

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The checks are separate If blocks rather than ElseIf. Each key runs at most one action,
    ''' since a single KeyDown carries one KeyCode.
    ''' </summary>
    Private Sub OnFunctionKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then

            OpenDetailForm(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F2 Then

            BrowseForFilePath(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F5 Then

            AddNewRowFromMenu(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F6 Then

            CommitEdits(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F7 Then

            ExportSelectedRows(Nothing, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' The cell's current path, or an empty string, is used as the starting point for the file
    ''' picker, together with DatabaseHelper.DocumentFolder. Whatever BrowseForExistingFile returns
    ''' is written back to the same cell. It is reached from UndoMenuItem, F2 and OpenFileFromMenu.
    ''' </summary>
    Private Sub BrowseForFilePath(sender As Object, e As EventArgs) Handles UndoMenuItem.Click
        Try
            Dim imagePath As String = String.Empty
            If Not AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139)))) Then
                imagePath = DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139)))

            End If

            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139)), AppHelper.BrowseForExistingFile(imagePath, False, DatabaseHelper.DocumentFolder))
        Catch ex As Exception
            ' Errors appear as a timed alert with 10000 as its duration argument, not as a modal
            ' dialog. The other launchers below follow the same pattern.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenFileFromMenu(sender As Object, e As ItemClickEventArgs)
        BrowseForFilePath(Nothing, Nothing)
    End Sub

    Private Sub OpenFileInShell(sender As Object, e As EventArgs)
        Try

            ' An empty cell means nothing is started. Otherwise the stored value goes straight to
            ' Process.Start, which opens the path with its associated program.
            If Not AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139)))) Then
                Call Process.Start(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144235139))))
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenHistoryForm(sender As Object, e As EventArgs)
        Try

            ' Each of the four launchers has the same shape. If the key column is empty, the user
            ' gets an error message.
            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' ActivateOwnedForm is asked for an open form by name first. A new form is built only
            ' when that returns False, which keeps one form of each kind per owner.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208805)) Then
                ' The child form receives the key column's name, the text from the first validated
                ' column, a fixed string, three True flags, Nothing, and the key converted with
                ' CInt.
                Dim frm As New RecordGridForm27(CallerVerifier.GetString2(-1144101327), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))
                ' AddOwnedForm makes this form the owner, so the child minimizes and closes with
                ' it and ActivateOwnedForm can find it later.
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenSummaryForm(sender As Object, e As EventArgs)
        Try

            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The same pattern as OpenHistoryForm, but with its own form name and
            ' RecordGridForm42.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208847)) Then
                Dim frm As New RecordGridForm42(CallerVerifier.GetString2(-1144101327), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' F3 and FilterMenuItem both open this form, which is RecordEditForm11, not a grid form like
    ''' the others.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As EventArgs) Handles FilterMenuItem.Click
        Try

            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208720)) Then
                Dim frm As New RecordEditForm11(CallerVerifier.GetString2(-1144101327), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenAttachmentForm(sender As Object, e As EventArgs)
        Try

            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The same pattern again, with its own form name and RecordGridForm53. Nothing in this
            ' file connects it to a key or menu item.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208788)) Then
                Dim frm As New RecordGridForm53(CallerVerifier.GetString2(-1144101327), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
