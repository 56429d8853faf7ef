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

    Friend WithEvents sortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents filterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents noteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents zipTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents commentMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents commentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents streetTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents addressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents addressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents printPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents exitButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents contextEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents refreshBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ownerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents statusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents contextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextMailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextArchiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents undoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents redoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridSplitter As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents contextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private Sub HandleFormClosed(sender As Object,
                   e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both steps run inside an empty Catch, so an error while saving bounds or clearing slot
        ' 10 never escapes the closed event.
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetSlot10(Nothing)
        Catch
        End Try
    End Sub

    Private Sub HandleFormClosing(sender As Object,
                   e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Either flag lets the form close with no prompt, and any unsaved changes are dropped.
            If _skipClosePrompt = True Then Exit Sub
            If _closeOnNoRecord = True Then Exit Sub
            If _isModified = True Then
                Dim answer As Integer
                ' The default button is No (Button2), so pressing Enter closes without saving.
                answer = XtraMessageBox.Show(TranslationModule.Translate("Do you want to save your data ?"), TranslationModule.Translate("Save"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    ' If validation fails, the close is cancelled so the user can correct the
                    ' data. A save is attempted only after validation passes.
                    If ValidateInput() = False Then
                        e.Cancel = True
                        Exit Sub
                    Else
                        SaveAsync(Nothing, Nothing)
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
            ' Keys collected for the previous rows are cleared so they are not carried over into
            ' the reloaded set.
            _deletedKeys.Clear()
            _formatText = "p_id_no,vd_nm,ven_id_dropdown,ven_value"
            ' Limits rows to the current record. For example, a _recordId of 42 gives "Where
            ' p_id_no = 42".
            _errorText = "Where p_id_no = " + _recordId.ToString + ""
            _selectSql = DataAccess.JoinNonEmpty(_formatText, _errorText, String.Empty)

            MainGrid.DataSource = DataAccess2.FillDataTable(_selectSql, "")
            ' Runs after the new data source is set, so the editors are configured against the
            ' reloaded table.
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
                Dim drv As DataRowView = CategoryLookUp.Properties.GetDataSourceRowByKeyValue(CategoryLookUp.EditValue)
                ' When new rows are not auto-numbered, the distribution settings are ignored.
                If _autoNumberNewRows = False Then
                    vendorRepositoryLookUp.Tag = " p_id_no = " & drv("p_id_no") & " and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                ElseIf DataAccess.SettingsKey.GetValue("ck_dist", False) = 1 And DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString.Length > 0 Then
                    ' The stored list is semicolon separated but an IN clause needs commas, so
                    ' "3;7;9" becomes "3,7,9".
                    Dim cities As String = DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString().Replace(";"c, ","c)
                    vendorRepositoryLookUp.Tag = " ven_id_text in (" + cities + ")" & drv("p_id_no") & " and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                Else
                    vendorRepositoryLookUp.Tag = " p_id_no = " & drv("p_id_no") & " and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                End If
            Else
                If _autoNumberNewRows = False Then
                    vendorRepositoryLookUp.Tag = " ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                ElseIf DataAccess.SettingsKey.GetValue("ck_dist", False) = 1 And DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString.Length > 0 Then
                    Dim cities As String = DataAccess.SettingsKey.GetValue("dist_ven_id", String.Empty).ToString().Replace(";"c, ","c)
                    vendorRepositoryLookUp.Tag = " ven_id_text in (" + cities + " and ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                Else
                    vendorRepositoryLookUp.Tag = " ven_id_text not in(" & DataAccess.FormatLabelText("solbetor_pr_inv_mas", "ven_id_text", False) & ")"
                End If
            End If
            ' Tag is read back here as the lookup condition, so every branch above must set it
            ' before this call.
            GridHelper.BindRepositoryLookUpFromFile(vendorRepositoryLookUp, CStr(vendorRepositoryLookUp.Tag), "vd_nm", "ven_id_text", String.Empty, False, 14)
            ' The repository item is added to the grid before it is assigned as the column editor.
            MainGrid.RepositoryItems.Add(vendorRepositoryLookUp)
            DetailGridView.Columns("ven_id_text").ColumnEdit = vendorRepositoryLookUp
        Catch

        End Try
    End Sub

    Private Sub CreateSecondaryEditor()
        Try
            accountRepositoryLookUp.Tag = "where " & DataAccess.FormatLabelText("solbetor_fin_actnm", String.Empty, False) & ""
            GridHelper.BindRepositoryLookUpFromFile(accountRepositoryLookUp, CStr(accountRepositoryLookUp.Tag), "rep_coa_code", "coa_code", String.Empty, False, 14)
            MainGrid.RepositoryItems.Add(accountRepositoryLookUp)
            DetailGridView.Columns("coa_code").ColumnEdit = accountRepositoryLookUp
        Catch
        End Try
    End Sub

    Private Sub ApplyActiveFilter()
        Try
            ' If the category key has no matching row, drv is Nothing. With auto-numbering on,
            ' reading it throws, and the Catch leaves the previous filter unchanged.
            Dim drv As DataRowView = CategoryLookUp.Properties.GetDataSourceRowByKeyValue(CategoryLookUp.EditValue)

            If _autoNumberNewRows = True Then
                ' A ven_chk of -1 shows suppliers flagged ven_fchk, and 1 shows those flagged
                ' ven_schk. Any other value shows all suppliers.
                If drv("ven_chk") = -1 Then
                    vendorGridLookUp.View.ActiveFilterString = "ven_fchk = 1"
                ElseIf drv("ven_chk") = 1 Then
                    vendorGridLookUp.View.ActiveFilterString = "ven_schk = 1"
                Else
                    vendorGridLookUp.View.ActiveFilterString = String.Empty
                End If
            Else
                ' Without auto-numbering, the category flags are ignored and no supplier filter
                ' applies.
                vendorGridLookUp.View.ActiveFilterString = String.Empty
            End If
        Catch
        End Try
    End Sub
End Class
