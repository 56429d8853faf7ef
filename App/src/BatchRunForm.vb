''' <summary>
''' Takes three comma-separated lists (ids, names and a second id list), shows each with its element
''' count, and binds the target and source lookups to one table keyed by wh_id. The Load handler
''' must run before any button, because it splits the raw strings into the arrays that the click
''' handlers loop over. Each button asks for a Yes, builds text lines from the non-blank ids, steps
''' the shared progress bar, and passes the lines to DataAccess2.RunScriptsWithProgressAndSql. Each
''' then reloads the grid from ServiceRegistry and reselects the rows in the raw third string.
''' query_del_ and field_name_no_del_ are scratch fields that each run overwrites.
''' </summary>
Public NotInheritable Class BatchRunForm
    Private fields_ids_ As String
    Private field_names_ As String
    Private fields_ids_del As String
    ''' <summary>
    ''' Filled only by the Load handler, so they are Nothing until the form has loaded. Split keeps
    ''' empty entries, so "12,,15" gives three elements, one of them blank.
    ''' </summary>
    Private fields_ids_no_del_(), field_names_no_del_(), fields_ids_del_() As String
    ''' <summary>
    ''' Holds the line built for the current id. It is overwritten on every pass and by every
    ''' button.
    ''' </summary>
    Private field_name_no_del_ As String
    ''' <summary>
    ''' Prefix put in front of each transfer line. The target and source runs set it before use; the
    ''' list run never reads it.
    ''' </summary>
    Private query_del_ As String

    Public Sub New(fieldIds As String, fieldNames As String, deleteIds As String)
        InitializeComponent()
        ' Only the raw strings are kept here. Splitting waits for Load, after InitializeComponent
        ' has created the memo and lookup controls.
        fields_ids_ = fieldIds
        field_names_ = fieldNames
        fields_ids_del = deleteIds
    End Sub
    Private Sub BatchRunForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Split(",") cuts on the comma character and does not trim. "12, 15" gives "12" and "
            ' 15", which is why the loops trim before testing.
            fields_ids_no_del_ = fields_ids_.Split(",")
            field_names_no_del_ = field_names_.Split(",")
            fields_ids_del_ = fields_ids_del.Split(",")
            FirstInputMemo.Text = fields_ids_
            ' The count includes blank elements. "12,,15" shows 3, although the loops act on only
            ' 2.
            FirstCountLabel.Text = TranslationModule.Translate("Fields Ids") & ": " & fields_ids_no_del_.Length.ToString & " مورد"
            SecondInputMemo.Text = field_names_
            SecondCountLabel.Text = TranslationModule.Translate("Fields Names") & ": " & field_names_no_del_.Length.ToString & " مورد"
            ThirdInputMemo.Text = fields_ids_del
            ThirdCountLabel.Text = TranslationModule.Translate("تعداد") & ": " & fields_ids_del_.Length.ToString & " مورد"

            ' One table feeds both lookups, so target and source offer the same wh_id choices.
            Dim itm As DataTable = RemoteSync.LoadSortedTree("wh_id", String.Empty)
            GridHelper.BindLookUpTable(TargetLookup, itm, "نام انبار مبدا", "wh_id", "name", False, 18)
            GridHelper.BindLookUpTable(SourceLookup, itm, "نام انبار مبدا", "wh_id", "name", False, 18)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when splitting or loading the table
            ' fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub RunTargetButton_Click(sender As Object, e As EventArgs) Handles RunTargetButton.Click
        Try
            ' The default button is No. Only Yes starts the run, and No or Cancel leave everything
            ' untouched.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Are you sure to run this process،This process CANNOT be undone."), TranslationModule.Translate("فعالیت جدید"),
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                query_del_ = "غیرفعال کردن"
                Dim err_lst As New List(Of String)()
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' The maximum counts blank elements too. With "12,,15" the bar stops at 2 of 3
                ' when the loop ends.
                ProgressBar.Properties.Maximum = fields_ids_no_del_.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To fields_ids_no_del_.Length - 1
                    ' Blank or whitespace-only entries get no step and no line.
                    If fields_ids_no_del_(i).Trim <> String.Empty Then

                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        ' DoEvents lets the bar repaint during the loop, but it also lets other UI
                        ' events run mid-loop.
                        Application.DoEvents()

                        ' Local mode builds a shorter line, without the config file name and the
                        ' trailing success text.
                        If DataAccess.IsLocalMode Then
                            ' The first id is trimmed and the second is not. An empty
                            ' TargetLookup.EditValue (Nothing) joins as an empty string under &.
                            field_name_no_del_ = "انبار با شناسه " & fields_ids_no_del_(i).Trim & " انتقال داده شد به شناسه " & TargetLookup.EditValue & " " & " " & fields_ids_no_del_(i) & " " & TargetLookup.EditValue & ""
                        Else
                            field_name_no_del_ = "انبار با شناسه " & fields_ids_no_del_(i).Trim & " انتقال داده شد به شناسه " & TargetLookup.EditValue & " " & " حذف سریال مربوطه" & fields_ids_no_del_(i) & " " & TargetLookup.EditValue & " " & DataAccess.ConfigFileName & "دریافت - ارسال - انتقال با موفقیت انجام شد"
                        End If

                        err_lst.Add(query_del_ & field_name_no_del_)
                    End If
                Next

                ' The call is skipped when every id was blank, so nothing runs for an empty or
                ' all-comma list.
                If err_lst.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, err_lst, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If

                ' IsUpdating is true only around the reload and the reselection. An exception in
                ' between leaves it true, because the Catch does not reset it.
                ServiceRegistry.GetRecordGridForm54().IsUpdating = True

                ServiceRegistry.GetRecordGridForm54().ReloadGrid(Nothing, Nothing)

                ' This passes the unsplit third string, not the split array.
                ServiceRegistry.GetRecordGridForm54().SelectRowsByKeys(fields_ids_del)

                ServiceRegistry.GetRecordGridForm54().IsUpdating = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub RunListButton_Click(sender As Object, e As EventArgs) Handles RunListButton.Click
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Are you sure to run this process،This process CANNOT be undone."), TranslationModule.Translate("فعالیت جدید"),
                                 MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ''''        حذف 
                Dim err_lst As New List(Of String)()
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' This handler uses only the third list. The first list and both lookups play no
                ' part.
                ProgressBar.Properties.Maximum = fields_ids_del_.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To fields_ids_del_.Length - 1
                    If fields_ids_del_(i).Trim <> String.Empty Then
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        ' The raw element goes into the line untrimmed, so " 15" keeps its leading
                        ' space.
                        err_lst.Add("شناسه " & fields_ids_del_(i) & " حذف شد ")
                    End If
                Next

                If err_lst.Count > 0 Then
                    ' These are the same call and arguments as the target run, with only delete
                    ' lines.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, err_lst, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If


                ServiceRegistry.GetRecordGridForm54().IsUpdating = True

                ServiceRegistry.GetRecordGridForm54().ReloadGrid(Nothing, Nothing)

                ' This reselects by the same third string that was just processed.
                ServiceRegistry.GetRecordGridForm54().SelectRowsByKeys(fields_ids_del)

                ServiceRegistry.GetRecordGridForm54().IsUpdating = False

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RunSourceButton_Click(sender As Object, e As EventArgs) Handles RunSourceButton.Click
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Are you sure to run this process،This process CANNOT be undone."), TranslationModule.Translate("فعالیت جدید"),
                                 MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ''''        حذف 
                Dim err_lst As New List(Of String)()
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' The first phase sizes the bar for the delete ids. The second phase resets it
                ' below, so the bar restarts from 0 between phases.
                ProgressBar.Properties.Maximum = fields_ids_del_.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' Like the other loops, blank entries are skipped and add no delete line.
                For i As Integer = 0 To fields_ids_del_.Length - 1
                    If fields_ids_del_(i).Trim <> String.Empty Then
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()
                        err_lst.Add("شناسه " & fields_ids_del_(i) & " حذف شد ")
                    End If
                Next

                ' err_lst is not cleared. All delete lines come first, then the transfer lines,
                ' and both go to the runner in one call.
                query_del_ = "انتقال داده شدن"
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = fields_ids_no_del_.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' This loop is the same as the target run's but takes SourceLookup.EditValue. It
                ' always builds the long line, with no local-mode branch.
                For i As Integer = 0 To fields_ids_no_del_.Length - 1
                    If fields_ids_no_del_(i).Trim <> String.Empty Then

                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        Application.DoEvents()

                        field_name_no_del_ = "انبار با شناسه " & fields_ids_no_del_(i).Trim & " انتقال داده شد به شناسه " & SourceLookup.EditValue & " " & " حذف سریال مربوطه" & fields_ids_no_del_(i) & " " & SourceLookup.EditValue & " " & DataAccess.ConfigFileName & "دریافت - ارسال - انتقال با موفقیت انجام شد"

                        err_lst.Add(query_del_ & field_name_no_del_)
                    End If
                Next

                If err_lst.Count > 0 Then
                    ' The single call carries both phases. With 2 delete ids and 3 transfer ids it
                    ' receives 5 lines.
                    DataAccess2.RunScriptsWithProgressAndSql(Me, err_lst, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If

                ServiceRegistry.GetRecordGridForm54().IsUpdating = True

                ServiceRegistry.GetRecordGridForm54().ReloadGrid(Nothing, Nothing)

                ServiceRegistry.GetRecordGridForm54().SelectRowsByKeys(fields_ids_del)

                ' This is the same reload and reselect sequence as the other two buttons, so the
                ' grid state after each run matches.
                ServiceRegistry.GetRecordGridForm54().IsUpdating = False

            End If
        Catch ex As Exception
            ' Any failure, including one from the runner or the grid, is shown as a 10-second
            ' alert and not rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
