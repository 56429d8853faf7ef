' Runs the form's close sequence and sets up the detail grid's lookup editors. On closing, unsaved
' edits bring up a three-way save prompt: Yes saves only after ValidateInput passes, and Cancel
' keeps the form open. Once the form has closed, its bounds are saved and the registry slot for
' this form is cleared. RefreshGridData reloads the grid for the current _recordId, and
' UpdateItemTag and CreateSecondaryEditor build a filter into a repository editor's Tag, bind it
' and attach it to a grid column. Every method ends in an empty Catch, so its failures are
' silently dropped.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports System.Data.SqlClient

Partial Public NotInheritable Class BatchProcessForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Designer-created controls are declared WithEvents so that Handles clauses in the partial
    ''' class can bind to their events.
    ''' </summary>
    Friend WithEvents GetSecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetNotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GetCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetFilterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetRefreshBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PdfBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetExportSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetPrintSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetCancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetAddBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetNotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetCategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetColumnMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetGroupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSummaryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetExcelBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetGridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents contextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetTotalLabel As DevExpress.XtraEditors.LabelControl

    Private Sub HandleFormClosed(sender As Object,
                   e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both steps run inside an empty Catch, so an error while saving bounds or clearing the
        ' BatchProcessForm2 slot never escapes the closed event.
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetBatchProcessForm2(Nothing)
        Catch
        End Try
    End Sub

    Private Sub HandleFormClosing(sender As Object,
                   e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Either flag skips the prompt, so the form closes without asking and without saving.
            If _skipClosePrompt = True Then Exit Sub
            If _closeOnNoRecord = True Then Exit Sub
            If _isModified = True Then
                Dim answer As Integer
                ' The default button is Button2 (No), so pressing Enter closes without saving. A
                ' No answer matches neither branch below and lets the close go ahead.
                answer = XtraMessageBox.Show(TranslationModule.Translate("Do you want to save your data ?"), TranslationModule.Translate("Save"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' A failed validation cancels the close so the user can correct the input. On
                    ' success the save handler is called directly with Nothing arguments, and the
                    ' close then continues.
                    If ValidateInput() = False Then
                        e.Cancel = True
                        Exit Sub
                    Else
                        SavePendingRecord(Nothing, Nothing)
                    End If
                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub


    Private Sub RefreshGridData()
        Try
            ' Keys queued for deletion belong to the previous load, so they are dropped before the
            ' grid is rebound.
            _deletedKeys.Clear()
            _formatText = "p_id_no,vd_nm,ven_id_dropdown,ven_value"
            ' The column list and the where clause are combined by JoinNonEmpty into _selectSql.
            ' For example, a _recordId of 42 gives the clause "Where p_id_no = 42".
            _errorText = "Where p_id_no = " + _recordId.ToString + ""
            _selectSql = DataAccess.JoinNonEmpty(_formatText, _errorText, String.Empty)

            MainGrid.DataSource = DataAccess2.FillDataTable(_selectSql, "")
            ' The lookup setup is called with True only after the new table is bound to the grid.
            ConfigureLookupEditor(True)
        Catch
        End Try

    End Sub

    Public Sub UpdateItemTag()
        ''--for solbetor_pr_inv_mas
        Try
            ' With a category chosen, suppliers are limited to that category's p_id_no. Without
            ' one, only the solbetor_pr_inv_mas exclusion applies.
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                ' The category row is read by its key so its p_id_no can restrict the supplier
                ' list.
                Dim drv As DataRowView = CategoryLookUp.Properties.GetDataSourceRowByKeyValue(CategoryLookUp.EditValue)
                If _autoNumberNewRows = False Then
                    ' When _autoNumberNewRows is False, or the distributor settings are not both
                    ' active, the first and third branches build the same filter.
                    _lookupEditor.Tag = " p_id_no = " & drv("p_id_no") & " and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                ElseIf DataAccess.SettingsKey.GetValue("ck_dist", False) = 1 And DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString.Length > 0 Then
                    ' Semicolon separators become commas to form an SQL IN list. For example,
                    ' "5;7" becomes "5,7", giving " ven_id_text in (5,7) and p_id_no = …".
                    Dim cities As String = DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString().Replace(";"c, ","c)
                    _lookupEditor.Tag = " ven_id_text in (" + cities + ") and p_id_no = " & drv("p_id_no") & " and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                Else
                    _lookupEditor.Tag = " p_id_no = " & drv("p_id_no") & " and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                End If
            Else
                If _autoNumberNewRows = False Then
                    _lookupEditor.Tag = " ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                ElseIf DataAccess.SettingsKey.GetValue("ck_dist", False) = 1 And DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString.Length > 0 Then
                    Dim cities As String = DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString().Replace(";"c, ","c)
                    _lookupEditor.Tag = " ven_id_text in (" + cities + ") and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                Else
                    _lookupEditor.Tag = " ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                End If
            End If
            ' The Tag string is passed as the filter. vd_nm is shown and ven_id_text is the stored
            ' value.
            GridHelper.BindRepositoryLookUpFromFile(_lookupEditor, CStr(_lookupEditor.Tag), "vd_nm", "ven_id_text", String.Empty, False, 14)
            ' The editor is registered in the grid's repository before it is assigned as the
            ' column's editor.
            MainGrid.RepositoryItems.Add(_lookupEditor)
            DetailGridView.Columns("ven_id_text").ColumnEdit = _lookupEditor
        Catch

        End Try
    End Sub

    Private Sub CreateSecondaryEditor()
        Try
            ' Unlike UpdateItemTag, this Tag carries its own leading "where" keyword.
            _secondLookupEditor.Tag = "where " & DataAccess.FormatLabelText("solbetor_fin_actnm", String.Empty, False) & ""
            ' The bound editor shows rep_coa_code and stores coa_code, and is then attached to the
            ' coa_code column.
            GridHelper.BindRepositoryLookUpFromFile(_secondLookupEditor, CStr(_secondLookupEditor.Tag), "rep_coa_code", "coa_code", String.Empty, False, 14)
            MainGrid.RepositoryItems.Add(_secondLookupEditor)
            DetailGridView.Columns("coa_code").ColumnEdit = _secondLookupEditor
        Catch
        End Try
    End Sub

    Private Sub ApplyActiveFilter()
        Try
            ' The row comes from the selected category. If nothing is selected and
            ' _autoNumberNewRows is True, reading drv fails inside the Try, and the previous
            ' filter stays in place.
            Dim drv As DataRowView = CategoryLookUp.Properties.GetDataSourceRowByKeyValue(CategoryLookUp.EditValue)

            If _autoNumberNewRows = True Then
                ' A ven_chk of -1 filters on ven_fchk and 1 filters on ven_schk. Any other value,
                ' or _autoNumberNewRows being False, clears the filter.
                If drv("ven_chk") = -1 Then
                    _searchLookupEditor.View.ActiveFilterString = "ven_fchk = 1"
                ElseIf drv("ven_chk") = 1 Then
                    _searchLookupEditor.View.ActiveFilterString = "ven_schk = 1"
                Else
                    _searchLookupEditor.View.ActiveFilterString = String.Empty
                End If
            Else
                _searchLookupEditor.View.ActiveFilterString = String.Empty
            End If
        Catch
        End Try
    End Sub
End Class
