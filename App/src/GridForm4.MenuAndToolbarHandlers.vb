' Routes toolbar and menu clicks for a grid form whose view, DataView, exposes a focused row; most
' handlers only forward to a worker method with Nothing arguments, so each action has one
' implementation. Four worker methods share one pattern: reject a focused row whose key cell is
' empty, stop if FormLauncher.ActivateOwnedForm returns True for a per-form key, and otherwise
' build a product form from the row's key and display cells, register it as owned and show it
' non-modally. Other handlers open a look-up grid for the focused row, toggle the group panel,
' show the filter editor, or start a process on the folder of a path cell. Exceptions are either
' shown through GridHelper.ShowTimedAlert or discarded.
Partial Public NotInheritable Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OpenRecordForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Reads the key cell of the focused row; a null or empty key shows a translated error
            ' box and returns before any form is built.
            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return
            End If
            ' A True result ends the method here, so nothing below runs and no second form is
            ' constructed.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208407)) Then Return
            ' The display cell goes through CStr and the key cell through CInt; a key that cannot
            ' convert to an integer throws and lands in the Catch below.
            Dim frm As New ProductImageForm(CallerVerifier.GetString2(-1144208395), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))

            ' Registering the form as owned ties it to this one: Windows Forms closes and
            ' minimizes owned forms together with their owner and keeps them above it.
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            ' Any failure in the steps above, including a conversion error, reaches the user as
            ' the exception message passed with the value 10000 rather than as an unhandled error.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as OpenRecordForm, with a different activation key and a ProductSpecialForm; the
    ''' key check, conversions and error path behave identically.
    ''' </summary>
    Private Sub OpenViewerForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208470)) Then Return
            Dim frm As New ProductSpecialForm(CallerVerifier.GetString2(-1144208458), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))

            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as OpenRecordForm, but with its own activation key and a ProductDiscountForm
    ''' built from the same two cells.
    ''' </summary>
    Private Sub OpenPreviewForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208535)) Then Return
            Dim frm As New ProductDiscountForm(CallerVerifier.GetString2(-1144208524), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))

            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as OpenRecordForm, but with its own activation key and a RewardGridForm built
    ''' from the same two cells.
    ''' </summary>
    Private Sub OpenHistoryForm2(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208594)) Then Return
            Dim frm As New RewardGridForm(CallerVerifier.GetString2(-1144208630), CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144249907)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144101327)))))

            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Forwards to ShowFocusedRowDialog with Nothing arguments, as HandleRefreshItemClick does, so
    ''' both entries share one path.
    ''' </summary>
    Private Sub HandleRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ShowFocusedRowDialog(Nothing, Nothing)
    End Sub
    Private Sub ShowFocusedRowDialog(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' GetDataRow returns Nothing when the handle is not a data row; reading its key then
            ' throws, and the empty Catch ends the method with no message.
            Dim drv As DataRow = DataView.GetDataRow(DataView.FocusedRowHandle)
            ' Passes the focused row's key as an Integer, together with this form's grid control
            ' and view.
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(drv(CallerVerifier.GetString2(-1144101327))), DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, Nothing)
        Catch
        End Try
    End Sub
    Private Sub ToggleGroupPanel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoCheckItem.CheckedChanged
        ' Group panel visibility follows the check item's state directly, so unchecking hides the
        ' panel again.
        DataView.OptionsView.ShowGroupPanel = AutoCheckItem.Checked
    End Sub
    Private Sub ShowColumnFilterEditor(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Opens the filter editor preset to the column at index 1, which is the second column in
        ' the view's column collection.
        DataView.ShowFilterEditor(DataView.Columns(1))
    End Sub
    Private Sub HandleRefreshItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick

        ShowFocusedRowDialog(Nothing, Nothing)

    End Sub
    Private Sub HandleBItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SortButton.ItemClick

        BrowseForFilePath(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Each lettered handler below discards its click arguments and calls one worker with Nothing,
    ''' so those workers must not rely on sender or e.
    ''' </summary>
    Private Sub HandleCItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenFileInShell(Nothing, Nothing)

    End Sub

    Private Sub HandleDItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseButton.ItemClick

        OpenDetailForm(Nothing, Nothing)

    End Sub
    Private Sub HandleFItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenAttachmentForm(Nothing, Nothing)

    End Sub
    Private Sub HandleEItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenHistoryForm(Nothing, Nothing)

    End Sub
    Private Sub HandleGItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenSummaryForm(Nothing, Nothing)

    End Sub
    Private Sub HandleHItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenRecordForm(Nothing, Nothing)

    End Sub
    Private Sub HandleIItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)


        OpenViewerForm(Nothing, Nothing)

    End Sub
    Private Sub HandleJItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenPreviewForm(Nothing, Nothing)

    End Sub
    Private Sub HandleKItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenHistoryForm2(Nothing, Nothing)

    End Sub
    Private Sub OpenContainingFolder(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any failure, such as a malformed path or a failed process start, is discarded silently.
        Try

            ' Takes the path in the focused row's cell, trims it to its folder with
            ' Path.GetDirectoryName, formats that into the argument string and starts the named
            ' program with it; for a cell holding C:\Data\a.pdf the folder is C:\Data. A null cell
            ' converts to Nothing, GetDirectoryName returns Nothing, and String.Format substitutes
            ' an empty text.
            System.Diagnostics.Process.Start(CallerVerifier.GetString2(-1144131564), (String.Format(CallerVerifier.GetString2(-1144131079), System.IO.Path.GetDirectoryName(CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, CallerVerifier.GetString2(-1144235139)))))))

        Catch : End Try
    End Sub
    Private Sub HandleFolderItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ' Discards the click arguments and delegates to OpenContainingFolder.
        OpenContainingFolder(Nothing, Nothing)

    End Sub
End Class
