' Sets up a report filter form: on load it checks access, fills the from and to dates with the
' earliest and latest dates found across four tables, binds several checked combo boxes to branch
' and user queries, and builds a 12-character branch key from the Company table. UpdateCaptions
' reads DateEdit7, DateEdit6 and _reportKey, so it runs last in the load sequence, after all three
' have been set. DataAccess.ControlTypeName is reused as a scratch holder for each query string
' just before that string is executed or passed on. UpdateSelectionCount records the checked count
' in _currentPage, and IsListUnchanged compares that count with the number of list items.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.API.Native
Imports DevExpress.XtraSpreadsheet.FormulaParser.Ast
Imports AlnoLin
Imports System.Drawing.Printing

Partial Public NotInheritable Class ControlsForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        MyBase.Load
        Try
            ' Feature 203 must be allowed for the current user; otherwise an error naming the
            ' feature and the application info is shown and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(203, "008612006001") Then
                XtraMessageBox.Show(TranslationModule.Translate("Sorry, you aren't allowed the access to the following function : ") & 203 & ":" & AppHelper.AppInfo, TranslationModule.Translate("Error caption"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' A second gate: when FormLauncher.CodeChars(5) equals "teknisi", the form is refused
            ' in the same way.
            If FormLauncher.CodeChars(5) = "teknisi" Then
                XtraMessageBox.Show(TranslationModule.Translate("You can't the access to the following function"), TranslationModule.Translate("Error caption"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The earliest date is applied before the latest so that both date editors hold values
            ' before any caption is built.
            ApplyEarliestDate()
            ApplyLatestDate()
            TextEdit44.Text = _reportTitle
            Dim branchList As String = String.Empty
            ' A branch restriction is used only when user_role is set and user_role_active is
            ' non-empty; semicolons become commas so the list can sit inside an SQL IN clause.
            If DataAccess.SettingsKey.GetValue("user_role", False) And DataAccess.SettingsKey.GetValue("user_role_active", String.Empty).ToString.Length > 0 Then
                branchList = DataAccess.SettingsKey.GetValue("user_role_active", String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' "NOT 1=0" is always true, so the remaining clauses can be appended uniformly. For
            ' example, a user_role_active of 1;2;5 gives "NOT 1=0 AND u.Branch IN (1,2,5) GROUP BY
            ' u.Branch ORDER BY u.Branch ASC". With no restriction it gives only the GROUP BY and
            ' ORDER BY after "NOT 1=0".
            Dim branchTag As String = "NOT 1=0" & IIf(branchList.Length > 0, " AND u.Branch IN " & "(" & branchList & ")", String.Empty) & " GROUP BY u.Branch ORDER BY u.Branch ASC"
            BranchCheckedComboBoxEdit.Tag = branchTag
            GridHelper.BindCheckedComboBoxToQuery(BranchCheckedComboBoxEdit, BranchCheckedComboBoxEdit.Tag, "KodeBranch", "NamaBranch")
            ' Users with an empty Branch are excluded, and DISTINCT drops duplicate rows. The
            ' column values are then concatenated into one EditValue to preset the checked items.
            DataAccess.ControlTypeName = "SELECT DISTINCT a.ID, a.Description, a.Branch FROM Users AS a WHERE NOT a.ID='1602660883' AND NOT a.Branch ='' AND " + DataAccess.ExportFolderName + " ORDER BY a.Description ASC"
            BranchCheckedComboBoxEdit.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "AtTeChmeGroup", False)
            ' RefreshEditValue makes the editor redraw its checked state from the EditValue just
            ' assigned.
            BranchCheckedComboBoxEdit.RefreshEditValue()
            CheckedComboBoxEdit18.Tag = "NOT 1=0"
            GridHelper.BindCheckedComboBoxToQuery(CheckedComboBoxEdit18, CheckedComboBoxEdit18.Tag, "ID", "Description")
            ' Both user lists start with every item checked.
            CheckedComboBoxEdit18.CheckAll()
            CheckedComboBoxEdit27.Tag = "NOT 1=0"
            GridHelper.BindCheckedComboBoxToQuery(CheckedComboBoxEdit27, CheckedComboBoxEdit27.Tag, "KodeBranch", "NamaBranch")
            ' This query keeps users with an empty Branch and has no DISTINCT, so it can produce
            ' more values than the branch combo queries.
            DataAccess.ControlTypeName = "SELECT a.ID, a.Description, a.Branch FROM Users AS a WHERE NOT a.ID='1602660883' AND " + DataAccess.ExportFolderName + " ORDER BY a.Description ASC"
            CheckedComboBoxEdit27.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "AtTeChmeGroup", False)
            CheckedComboBoxEdit27.RefreshEditValue()
            CheckedComboBoxEdit32.Tag = "NOT 1=0"
            GridHelper.BindCheckedComboBoxToQuery(CheckedComboBoxEdit32, CheckedComboBoxEdit32.Tag, "ID", "Description")
            CheckedComboBoxEdit32.CheckAll()
            BranchCheckedComboBoxEdit2.Tag = branchTag
            GridHelper.BindCheckedComboBoxToQuery(BranchCheckedComboBoxEdit2, BranchCheckedComboBoxEdit2.Tag, "KodeBranch", "NamaBranch")
            DataAccess.ControlTypeName = "SELECT DISTINCT a.ID, a.Description, a.Branch FROM Users AS a WHERE NOT a.ID='1602660883' AND NOT a.Branch ='' AND " + DataAccess.ExportFolderName + " ORDER BY a.Description ASC"
            BranchCheckedComboBoxEdit2.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "AtTeChmeGroup", False)
            BranchCheckedComboBoxEdit2.RefreshEditValue()
            CheckedComboBoxEdit34.Tag = branchTag
            GridHelper.BindCheckedComboBoxToQuery(CheckedComboBoxEdit34, CheckedComboBoxEdit34.Tag, "KodeBranch", "NamaBranch")
            DataAccess.ControlTypeName = "SELECT DISTINCT a.ID, a.Description, a.Branch FROM Users AS a WHERE NOT a.ID='1602660883' AND NOT a.Branch ='' AND " + DataAccess.ExportFolderName + " ORDER BY a.Description ASC"
            CheckedComboBoxEdit34.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "AtTeChmeGroup", False)
            CheckedComboBoxEdit34.RefreshEditValue()
            ' The first company name is read, with NULL turned into an empty string, and its
            ' formatting characters are removed before it is used as the caption key.
            _reportKey = AppHelper.RemoveFormattingChars(DataAccess2.ExecuteScalarString("SELECT ifnull(Company,'') FROM Company limit 1"), "Other")
            ' PadLeft only pads values shorter than 12 characters, so a name such as ABCD becomes
            ' ________ABCD.
            _reportKey = AppHelper.TruncateWithWarning(_reportKey, 12, Nothing, String.Empty, Nothing, String.Empty, String.Empty).PadLeft(12, "_"c)
            UpdateCaptions()
        Catch ex As Exception
            ' Any failure during setup is reported as a timed alert instead of being thrown out of
            ' the Load event.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Translation runs in Finally, so labels are translated even when setup fails partway
            ' through.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub UpdateCaptions()
        Try
            ' Only the date part is shown, in yyyy-MM-dd form. Four captions share the same branch
            ' key and range and differ only in their grouping suffix.
            Dim dateFrom As String = Format(DateEdit7.DateTime.Date, "yyyy-MM-dd")
            Dim dateTo As String = Format(DateEdit6.DateTime.Date, "yyyy-MM-dd")
            TextEdit10.Text = "<color='blue'>Peripheral report with branch [" & _reportKey & "] date from " & dateFrom & " until " & dateTo & "</color>"
            TextEdit24.Text = "<color='blue'>Peripheral report with branch [" & _reportKey & "] date from " & dateFrom & " until " & dateTo & " Grouped by year</color>"
            TextEdit40.Text = "<color='blue'>Peripheral report with branch [" & _reportKey & "] date from " & dateFrom & " until " & dateTo & " Grouped by year</color>"
            BranchTitleTextEdit.Text = "<color='blue'>Peripheral report with branch [" & _reportKey & "] date from " & dateFrom & " until " & dateTo & " Grouped by branch</color>"
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Label Title : " & ex.Message.ToString(), 10000)
        End Try
    End Sub
    Public Sub ApplyLatestDate()
        Try
            ' Starts from an early sentinel so that any real maximum replaces it. If every query
            ' returns NULL, the sentinel remains, and the editor is tinted AliceBlue instead of
            ' Azure to signal that no data was found.
            Dim latestDate As Object = CDate("1900-01-01")
            DataAccess.ControlTypeName = "SELECT Max(a.DateRequest) AS datee From LogTicketMaster AS a"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                ' The comparison is late-bound on Object values, so each scalar must be a
                ' date-comparable value. For example, if the ticket maximum is later than the
                ' purchase maximum, the ticket date stays.
                If value > latestDate Then latestDate = value
            End If
            DataAccess.ControlTypeName = "SELECT Max(a.ReportedDate) AS datee From Lg_Purchase_Detail AS a"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            ' The cast to date drops the time part, so a replacement on the same day as another
            ' table's maximum compares as equal rather than later.
            DataAccess.ControlTypeName = "SELECT cast(Max(a.replace_action_date) as date) AS datee From menu_replacement AS a"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            DataAccess.ControlTypeName = "Select Max(a.UpdateTime) AS datee From last_execution as a"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            If latestDate = CDate("1900-01-01") Then
                DateEdit6.BackColor = Color.AliceBlue
            Else
                DateEdit6.BackColor = Color.Azure
            End If
            DateEdit6.EditValue = latestDate
        Catch
        End Try
    End Sub
    Public Sub ApplyEarliestDate()
        Try
            ' Mirrors ApplyLatestDate, starting from a far-future sentinel and keeping the
            ' smallest non-NULL minimum across the four tables.
            Dim earliestDate As Object = CDate("2099-12-31")
            DataAccess.ControlTypeName = "SELECT Min(a.DateRequest) AS datee From LogTicketMaster AS a"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < earliestDate Then earliestDate = value
            End If
            DataAccess.ControlTypeName = "SELECT Min(a.ReportedDate) AS datee From Lg_Purchase_Detail AS a"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < earliestDate Then earliestDate = value
            End If
            DataAccess.ControlTypeName = "SELECT cast(Min(a.replace_action_date) as date) AS datee From menu_replacement AS a"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < earliestDate Then earliestDate = value
            End If
            DataAccess.ControlTypeName = "Select Min(a.UpdateTime) AS datee From last_execution as a"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < earliestDate Then earliestDate = value
            End If
            If earliestDate = CDate("2099-12-31") Then
                DateEdit7.BackColor = Color.AliceBlue
            Else
                DateEdit7.BackColor = Color.Azure
            End If
            DateEdit7.EditValue = earliestDate
        Catch
        End Try
    End Sub
    Private Function ValidateDates() As Boolean
        Try
            ' For a DateTime, Nothing is its default value (DateTime.MinValue), so this detects an
            ' editor with no date.
            If DateEdit7.DateTime = Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Date from is blank, please fill Date from first"), TranslationModule.Translate("Error caption"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If DateEdit6.DateTime = Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Date to is blank, please fill Date to second"), TranslationModule.Translate("Error caption"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Equal from and to dates pass; only a from date later than the to date is rejected.
            ' Each failure shows its own message and returns False.
            If DateEdit7.DateTime > DateEdit6.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate("Date from larger than date to, please correct them"), TranslationModule.Translate("Error caption"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error caption"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Sub OpenPreview(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog receives CheckedComboBoxEdit18 and is shown modally, then released and
        ' disposed once it closes.
        Dim selectionForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, CheckedComboBoxEdit18, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        ' Owning the dialog keeps it above this form while it is shown.
        Me.AddOwnedForm(selectionForm)
        selectionForm.ShowDialog()
        Me.RemoveOwnedForm(selectionForm)
        selectionForm.Dispose()
    End Sub
    Private Sub UpdateSelectionCount(ByVal sender As Object, ByVal e As EventArgs) Handles CheckedComboBoxEdit18.EditValueChanged
        Try
            Dim count As Integer
            ' An empty EditValue counts as zero selections; otherwise the number of
            ' comma-separated values is counted, so "A, B, C" gives 3.
            If CheckedComboBoxEdit18.EditValue = String.Empty Then
                count = 0
            Else
                count = CheckedComboBoxEdit18.EditValue.ToString.Split(","c).Length
            End If
            ' The count is stored for IsListUnchanged to compare against the number of list items.
            _currentPage = count
            LabelControl17.Text = String.Format("Choosed {0} : {1}", TranslationModule.Translate("Branch"), count)
            CheckedComboBoxEdit18.RefreshEditValue()
        Catch
        End Try
    End Sub
    Private Function IsListUnchanged() As Boolean
        ' Returns True when the recorded checked count equals the item count, which holds right
        ' after the CheckAll at load.
        If CheckedComboBoxEdit18.Properties.Items.Count = _currentPage Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function IsGroupListUnchanged() As Boolean
        ' The same comparison for CheckedComboBoxEdit32, made against _lastGroupCount.
        If CheckedComboBoxEdit32.Properties.Items.Count = _lastGroupCount Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
