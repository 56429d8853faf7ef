' Handles the per-row actions of the main grid. It collects checked Ids, opens detail and child
' windows for the focused row, and works with the file path stored in the row's RutaArchivo
' column. Toolbar ItemClick handlers and the F2/F3 keys forward to EventArgs-style methods with
' Nothing arguments, and those methods read everything from MainGridView's focused row rather than
' from their parameters. The eight child-window methods share one pattern: reject a row without
' Id, ask FormLauncher.ActivateOwnedForm with the key "posfecha", and only if it returns False
' build a new form from the row's values, make it owned by this form and show it modeless. Focus
' changes also refresh an optional image preview of the row's file.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors


Partial Public NotInheritable Class MainForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a comma-separated list of the Id values of rows whose Select cell is true; for
    ''' example, rows with Ids 4, 7 and 9 where 4 and 9 are checked give "4,9". Returns an empty
    ''' string when nothing is checked or when any step throws, so callers cannot tell an error from
    ''' an empty selection.
    ''' </summary>
    Private Function GetCheckedIds() As String
        Try

            ' Commits the editor still open in the grid, such as a check box just clicked, into
            ' the row, so the loop below sees its current value instead of the old one.
            Me.MainGridView.PostEditor()
            Me.MainGridView.UpdateCurrentRow()
            '// Recorrer la data
            Dim str_salida As String = String.Empty
            Dim columna_check_01 As GridColumn = Me.MainGridView.Columns.ColumnByFieldName("Select")
            Dim columna_id_01 As GridColumn = Me.MainGridView.Columns.ColumnByFieldName("Id")
            Dim index_fila As Integer

            For index_fila = 0 To Me.MainGridView.DataRowCount - 1
                ' The cell value is an Object converted to Boolean here; Nothing counts as False,
                ' while a DBNull or non-Boolean value throws and makes the whole method return an
                ' empty string.
                If Me.MainGridView.GetRowCellValue(index_fila, columna_check_01) Then
                    ' Every matching Id is followed by a comma, so once any row matched the string
                    ' ends with one extra comma.
                    str_salida &= Me.MainGridView.GetRowCellValue(index_fila, columna_id_01).ToString & ","
                End If
            Next

            ' Trims that trailing comma, turning "4,9," into "4,9". The length check matters: with
            ' nothing matched, Substring with length -1 would throw.
            If str_salida.Length > 0 Then
                str_salida = str_salida.Substring(0, str_salida.Length - 1)
            End If

            Return str_salida
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Opens the record of the focused row through FormLauncher, passing its Id cast to Integer
    ''' together with this form's grid and view. Any failure, such as no data row being focused or
    ''' an Id that cannot be cast, is swallowed without a message.
    ''' </summary>
    Private Sub OpenRecordDetail(sender As Object, e As EventArgs)
        Try
            Dim dataRow As DataRow = Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle)


            FormLauncher.OpenRepositoryLookUpGrid(Me, CType(dataRow.Item("Id"), Integer), Me.MainGrid, String.Empty, Nothing, False, Nothing, Me.MainGridView, Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Forwards to OpenRecordDetail; the Nothing arguments are harmless because that method ignores
    ''' its parameters.
    ''' </summary>
    Private Sub HandleOpenRecord(sender As Object, e As EventArgs)
        OpenRecordDetail(Nothing, Nothing)
    End Sub

    Private Sub OnDefaultActionClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.OpenSelectedItem(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a RecordEditForm11 for the focused row. Among its constructor arguments, the focused
    ''' row's Id_Nom_Payroll_Out value goes second and its Id goes last, with fixed "Id" key names
    ''' and three True flags in between.
    ''' </summary>
    Private Sub ShowItemEditor(sender As Object, e As EventArgs)
        Try
            ' Execution stops after this message, so the window below is not opened for a row
            ' without an Id.
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A new window is built only when ActivateOwnedForm returns False for the key
            ' "posfecha". All eight Show methods in this class pass that same key.
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New RecordEditForm11("Id", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                ' Making it an owned form keeps it in front of this form and closes or minimizes
                ' it along with this form. Show returns at once, so the grid stays usable while
                ' the window is open.
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            ' Errors from reading cells or constructing the form are reported as a timed alert
            ' instead of propagating to the caller.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ShowItemEditor, building a RecordGridForm53 from the same focused-row values.
    ''' </summary>
    Private Sub ShowItemForm(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New RecordGridForm53("Id", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ShowItemEditor, building a RecordGridForm27.
    ''' </summary>
    Private Sub ShowItemDialog(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New RecordGridForm27("Id", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ShowItemEditor, building a RecordGridForm42.
    ''' </summary>
    Private Sub ShowItemPanel(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New RecordGridForm42("Id", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ShowItemEditor. This method and the next three pass "Pagos_Nomina" instead of
    ''' "Id" as the first constructor argument.
    ''' </summary>
    Private Sub ShowItemList(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New ProductImageForm("Pagos_Nomina", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ShowItemList, building a ProductSpecialForm.
    ''' </summary>
    Private Sub ShowItemReport(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New ProductSpecialForm("Pagos_Nomina", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ShowItemList, building a ProductDiscountForm.
    ''' </summary>
    Private Sub ShowItemHistory(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New ProductDiscountForm("Pagos_Nomina", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ShowItemList, building a RewardGridForm.
    ''' </summary>
    Private Sub ShowItemDetails(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id"))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No puede agregar más pagos a una OP"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "posfecha") = False Then
                Dim new_intijo As New RewardGridForm("Pagos_Nomina", Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id_Nom_Payroll_Out")), "Id", True, True, True, Nothing, Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")))
                Me.AddOwnedForm(new_intijo)
                new_intijo.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Shows BatchSelectForm with this form as owner. Unlike the Show methods above, it makes no
    ''' focused-row check and no ActivateOwnedForm check.
    ''' </summary>
    Private Sub ShowAuxiliaryWindow(sender As Object, e As EventArgs)
        BatchSelectForm.Show(Me)
    End Sub

    ''' <summary>
    ''' The toolbar handlers below adapt the ItemClick signature to EventArgs-style methods. Passing
    ''' Nothing is harmless for the targets defined in this class, since they read only the grid and
    ''' never their arguments.
    ''' </summary>
    Private Sub OnItemEditorClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemEditor(Nothing, Nothing)
    End Sub

    Private Sub OnItemFormClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemForm(Nothing, Nothing)
    End Sub

    Private Sub OnItemDialogClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemDialog(Nothing, Nothing)
    End Sub

    Private Sub OnItemPanelClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemPanel(Nothing, Nothing)
    End Sub

    Private Sub OnItemListClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemList(Nothing, Nothing)
    End Sub

    Private Sub OnItemReportClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemReport(Nothing, Nothing)
    End Sub

    Private Sub OnItemHistoryClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemHistory(Nothing, Nothing)
    End Sub

    Private Sub OnItemDetailsClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowItemDetails(Nothing, Nothing)
    End Sub

    Private Sub OnAuxiliaryWindowClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowAuxiliaryWindow(Nothing, Nothing)
    End Sub

    Private Sub OnPrimaryActionClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenSelectedItem(Nothing, Nothing)
    End Sub

    Private Sub OnOpenRecordClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        HandleOpenRecord(Nothing, Nothing)
    End Sub

    Private Sub OnFirstExtraItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        CheckAll(Nothing, Nothing)
    End Sub

    Private Sub OnSecondExtraItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        UncheckAll(Nothing, Nothing)
    End Sub

    Private Sub OnThirdExtraItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        CheckSelectedRows(Nothing, Nothing)
    End Sub

    Private Sub OnFourthExtraItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        UncheckSelectedRows(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Closing the form also closes the windows added as owned forms above.
    ''' </summary>
    Private Sub OnExitClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Button counterpart of HandleOpenRecord; both end in OpenRecordDetail.
    ''' </summary>
    Private Sub OnOpenRecordButtonClicked(sender As Object, e As EventArgs)
        OpenRecordDetail(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Hands the focused row's RutaArchivo value to Process.Start, so the shell opens it with the
    ''' program associated with its file type. An empty or null path does nothing. A path the shell
    ''' cannot open raises an error that is shown as a timed alert.
    ''' </summary>
    Private Sub OpenFile(sender As Object, e As EventArgs)
        Try
            If Not AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("RutaArchivo"))) Then
                Process.Start(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("RutaArchivo")))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenContainingFolder(sender As Object, e As EventArgs)
        Try
            ' Explorer opens the file's folder and selects the file itself. The quotes keep paths
            ' with spaces intact. Any error is ignored.
            Process.Start("explorer.exe", String.Format("/n, /select, ""{0}""", CStr(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, "RutaArchivo"))))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes the row's current path (or an empty string) and DatabaseHelper.DocumentsFolder to
    ''' AppHelper.BrowseForExistingFile. When a different path comes back, it sends a request
    ''' carrying the new path and the row's Id and then reloads the grid. An empty result or the
    ''' same path leaves everything unchanged.
    ''' </summary>
    Private Sub RenameSelectedFile(sender As Object, e As EventArgs)
        Try
            Dim ruta_archivo As String = String.Empty
            If Not AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("RutaArchivo"))) Then
                ruta_archivo = Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("RutaArchivo"))
            End If
            Dim ruta_oxml As String = AppHelper.BrowseForExistingFile(ruta_archivo, False, DatabaseHelper.DocumentsFolder)
            ' And evaluates both sides. The request is sent only when a non-empty path came back
            ' and it differs from the one already stored in the row.
            If ruta_oxml.Length > 0 And ruta_oxml <> ruta_archivo Then
                ' The request string combines the chosen path, with quotes escaped by
                ' AppHelper.EscapeQuotes, the focused row's Id, and a fixed limit value.
                Dim ventana_print As String = "http://127.0.0.1:5003/Solbetor/PrintFile?withoutPage=true&Uri=" & AppHelper.EscapeQuotes(ruta_oxml) & "&Table=" & Me.MainGridView.GetRowCellValue(Me.MainGridView.FocusedRowHandle, Me.MainGridView.Columns.Item("Id")) & "&limit=30"
                Dim str_salida As String = String.Empty
                Dim num_Status As Integer = 0
                ' The call receives the request, the output and status variables, and the value
                ' 30. ReloadData then refreshes the grid's data from its source.
                DataAccess2.ExecuteNonQueryWithProgress(ventana_print, str_salida, num_Status, 30)
                ReloadData(Nothing, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every focus change, but only while the preview toggle is checked. It loads the newly
    ''' focused row's file, read through e.FocusedRowHandle, into the image editor.
    ''' </summary>
    Private Sub UpdatePreviewImage(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles MainGridView.FocusedRowChanged
        Try
            If Me.GetShowPreviewItem.Checked Then
                ' The old image is captured before replacement and disposed only after the editor
                ' holds the new value. This means the editor never shows a disposed image, and the
                ' previous file is released once it is no longer displayed.
                Dim imagen_anterior As Drawing.Image = TryCast(Me.GetImageEditItem.EditValue, Drawing.Image)
                If Not AppHelper.IsNullOrEmptyValue(Me.MainGridView.GetRowCellValue(e.FocusedRowHandle, "RutaArchivo")) Then
                    ' If the path does not point to a loadable image, FromFile throws and the
                    ' empty Catch absorbs it, so the editor keeps showing the previous image,
                    ' which is not disposed.
                    Me.GetImageEditItem.EditValue = Drawing.Image.FromFile(Me.MainGridView.GetRowCellValue(e.FocusedRowHandle, "RutaArchivo"))
                Else
                    ' A row without a path clears the preview, and the old image is still disposed
                    ' below.
                    Me.GetImageEditItem.EditValue = Nothing
                End If
                If imagen_anterior IsNot Nothing Then
                    imagen_anterior.Dispose()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows SecondBar only while the preview toggle is checked. Turning it off only hides the bar;
    ''' the image already loaded stays in the editor.
    ''' </summary>
    Private Sub ToggleImagePreview(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GetShowPreviewItem.CheckedChanged
        If Me.GetShowPreviewItem.Checked Then
            Me.SecondBar.Visible = True
        Else
            Me.SecondBar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' F3 opens the RecordEditForm11 window for the focused row and F2 runs the file re-selection.
    ''' The two keys are tested independently on this form's KeyDown.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            ShowItemEditor(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F2 Then
            RenameSelectedFile(Nothing, Nothing)
        End If
    End Sub

End Class
