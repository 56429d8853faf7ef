' Folds imported price rows into in-memory lookup tables and handles the form's file-selection
' controls. RunImport runs up to two passes: over PartDetailTable when ProxyCheck is ticked and
' over AltDetailTable when SslCheck is ticked. In each pass a row is checked against a key table,
' merged into a summary table and added to a per-"Mã đến" total row. Both passes share one ID
' counter, the progress bar, PathLabel and ErrorLog, and a wait form stays open until the Finally
' block closes it. The selector handlers count the comma-separated entries of their edit values
' and show those counts in labels.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D

Partial Public NotInheritable Class ReportBuilderForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when every enabled pass finishes, or when neither checkbox is ticked. Returns
    ''' False at the first row that fails a check, after appending a message to ErrorLog, and also
    ''' on any exception; ErrorLog is copied into NotesMemo only on the exception path.
    ''' </summary>
    Public Function RunImport() As Boolean
        Try

            ' The wait form opened here is closed in the Finally block, so every Return and every
            ' exception still dismisses it.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' The counter is shared by both passes, so Group_Type_ID values continue across them:
            ' if the first pass adds 3 new summary rows (IDs 1 to 3), the second pass starts at 4.
            Dim ID As Integer = 0
            If ProxyCheck.Checked = True Then
                ' All four tables must exist before the pass runs; if any is Nothing, the alert in
                ' the Else branch is shown and this pass is skipped without failing the import.
                If Not PartKeyTable Is Nothing And Not DetailLookup Is Nothing And Not PartDetailTable Is Nothing And Not CheckedPartTable Is Nothing Then


                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ' PerformStep raises EditValue by Step (1) for each row, so with 50 rows the
                    ' label reads "3/50" while the third row is processed.
                    ProgressBar.Properties.Maximum = PartDetailTable.Rows.Count
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0

                    For Each rw As DataRow In PartDetailTable.Rows
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        PathLabel.Text = String.Format(TranslationModule.Translate("Xử lý dòng {0}/{1}"), ProgressBar.EditValue, ProgressBar.Properties.Maximum)

                        If AppHelper.IsNullOrEmptyValue(rw("Tên sản phẩm")) Then
                            ErrorLog += TranslationModule.Translate("Lỗi. Tên sản phẩm trống.") & rw("Mã sản phẩm")
                            Return False
                        End If


                        Dim d_table_product_item() As Object = {rw("Mã sản phẩm"), rw("Mã đến"), rw("Tên sản phẩm")}
                        ' Rows.Find with an Object array needs the table's primary key to have
                        ' exactly these columns in this order; without a primary key,
                        ' DataRowCollection.Find throws, and the Catch block reports it.
                        Dim rw_table_product_item As DataRow = PartKeyTable.Rows.Find(d_table_product_item)
                        If rw_table_product_item Is Nothing Then
                            ErrorLog += "Lỗi. Tên sản phẩm không tồn tại trong hệ thống.<br>" & rw("Mã sản phẩm") & ", " & rw("Mã đến") & ", " & rw("Tên sản phẩm") & ", " & rw("Mã sản phẩm")
                            Return False

                        End If

                        ' A row fails only when both price fields of its key row are empty; one
                        ' filled field is enough to go on.
                        If AppHelper.IsNullOrEmptyValue(rw_table_product_item("Giá so sánh")) And AppHelper.IsNullOrEmptyValue(rw_table_product_item("Giá bán")) Then
                            ErrorLog &= String.Format(TranslationModule.Translate("Lỗi. Giá trong công ty đối tác trống so với giá bán."), rw("Mã sản phẩm"), rw("Tên sản phẩm"), rw("Mã sản phẩm"))
                            Return False
                        End If
                        Dim d_table_group_health() As Object = {rw("Mã đến"), rw("Mã sản phẩm"), rw("Mã đến"), rw("Tên sản phẩm")}
                        ' Nothing means this key has no summary row yet, so a new one is built.
                        ' Otherwise the incoming amounts are added to the existing row.
                        Dim rw_table_group_health As DataRow = DetailLookup.Rows.Find(d_table_group_health)
                        If rw_table_group_health Is Nothing Then
                            Dim rw_table_gh As DataRow = DetailLookup.NewRow

                            ID += 1
                            rw_table_gh("Group_Type_ID") = ID
                            rw_table_gh("Mã đến") = rw("Mã đến")
                            rw_table_gh("Mã sản phẩm") = rw("Mã sản phẩm")
                            rw_table_gh("Mã đến") = rw("Mã đến")
                            rw_table_gh("Giá") = rw("Tên sản phẩm")

                            rw_table_gh("Giá so sánh") = rw_table_product_item("Giá so sánh")
                            rw_table_gh("Giá bán") = rw_table_product_item("Giá bán")

                            ' Each amount is stored only when the matching price field from the
                            ' key row is present, and the accumulate branch below uses the same
                            ' test, so later rows add only to fields that were set here. Rounding
                            ' is to 5 decimals with midpoints away from zero: a decimal 1.000005
                            ' becomes 1.00001, not 1.00000.
                            If AppHelper.IsNullOrEmptyValue(rw_table_gh("Giá so sánh")) = False Then
                                rw_table_gh("Giá sau giảm") = System.Math.Round(rw("Giá sau giảm"), 5, MidpointRounding.AwayFromZero)
                            End If
                            If AppHelper.IsNullOrEmptyValue(rw_table_gh("Giá bán")) = False Then
                                rw_table_gh("Giá niêm yết") = System.Math.Round(rw("Giá niêm yết"), 5, MidpointRounding.AwayFromZero)
                            End If
                            ' The new row joins DetailLookup at once, so a later detail row with
                            ' the same key reaches the Else branch and accumulates.
                            DetailLookup.Rows.Add(rw_table_gh)
                        Else

                            If AppHelper.IsNullOrEmptyValue(rw_table_group_health("Giá so sánh")) = False Then
                                rw_table_group_health.BeginEdit()
                                rw_table_group_health("Giá sau giảm") += System.Math.Round(rw("Giá sau giảm"), 5, MidpointRounding.AwayFromZero)
                                rw_table_group_health.EndEdit()
                            End If
                            If AppHelper.IsNullOrEmptyValue(rw_table_group_health("Giá bán")) = False Then
                                rw_table_group_health.BeginEdit()
                                rw_table_group_health("Giá niêm yết") += System.Math.Round(rw("Giá niêm yết"), 5, MidpointRounding.AwayFromZero)
                                rw_table_group_health.EndEdit()
                            End If
                        End If

                        ' The lookup is by the single "Mã đến" value, so CheckedPartTable's
                        ' primary key must be that one column. By this point the summary row for
                        ' the current detail row has already been added or updated.
                        Dim rw_table_customer As DataRow = CheckedPartTable.Rows.Find(rw("Mã đến"))
                        If rw_table_customer Is Nothing Then
                            ErrorLog += TranslationModule.Translate("Lỗi. Công ty đối tác không tồn tại trong hệ thống.") & rw("Mã đến")
                            Return False
                        End If

                        rw_table_customer.BeginEdit()
                        ' The running total takes both rounded amounts: a total of 10 with amounts
                        ' 2.5 and 1.25 becomes 13.75.
                        rw_table_customer("Giá sau giảm") = rw_table_customer("Giá sau giảm") + System.Math.Round(rw("Giá sau giảm"), 5, MidpointRounding.AwayFromZero) + System.Math.Round(rw("Giá niêm yết"), 5, MidpointRounding.AwayFromZero)
                        rw_table_customer.EndEdit()

                        ' Lets the form repaint the progress bar and label between rows, since the
                        ' loop runs on the UI thread.
                        System.Windows.Forms.Application.DoEvents()
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Không có dữ liệu."), 10000)

                End If
            End If


            If SslCheck.Checked = True Then

                ' Step and PercentView are set before the null check, but Maximum and the reset to
                ' 0 happen only when all four tables exist.
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True

                ' The second pass repeats the first with the Alt tables: same key shapes, same
                ' checks, same rounding and the same shared ID counter.
                If Not AltKeyTable Is Nothing And Not AltSummaryTable Is Nothing And Not AltDetailTable Is Nothing And Not AltPartTable Is Nothing Then


                    ProgressBar.Properties.Maximum = AltDetailTable.Rows.Count
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0

                    For Each rw As DataRow In AltDetailTable.Rows
                        ProgressBar.PerformStep()
                        ProgressBar.Update()
                        ' In this pass the UI is pumped before the label update as well as at the
                        ' end of each row.
                        Application.DoEvents()
                        PathLabel.Text = String.Format(TranslationModule.Translate("Xử lý dòng {0}/{1}"), ProgressBar.EditValue, ProgressBar.Properties.Maximum)

                        If AppHelper.IsNullOrEmptyValue(rw("Tên sản phẩm")) Then
                            ErrorLog += TranslationModule.Translate("Lỗi. Tên sản phẩm trống.") & rw("Mã sản phẩm")
                            Return False
                        End If


                        Dim d_table_kyc() As Object = {rw("Mã sản phẩm"), rw("Mã đến"), rw("Tên sản phẩm")}
                        Dim rw_kyc As DataRow = AltKeyTable.Rows.Find(d_table_kyc)
                        If rw_kyc Is Nothing Then
                            ' String.Format is given four arguments, and they appear in the
                            ' message only if the translated text has matching placeholders.
                            ErrorLog &= String.Format(TranslationModule.Translate("Lỗi. Tên sản phẩm không tồn tại trong hệ thống."), rw("Mã sản phẩm"), rw("Mã đến"), rw("Tên sản phẩm"), rw("Mã sản phẩm"))
                            Return False

                        End If

                        If AppHelper.IsNullOrEmptyValue(rw_kyc("Giá so sánh")) And AppHelper.IsNullOrEmptyValue(rw_kyc("Giá bán")) Then
                            ErrorLog &= String.Format(TranslationModule.Translate("Lỗi. Giá trong công ty đối tác trống so với giá bán."), rw("Mã sản phẩm"), rw("Tên sản phẩm"), rw("Mã sản phẩm"))
                            Return False
                        End If

                        Dim d_table_pr_htl() As Object = {rw("Mã đến"), rw("Mã sản phẩm"), rw("Mã đến"), rw("Tên sản phẩm")}
                        Dim rw_table_pr_htl As DataRow = AltSummaryTable.Rows.Find(d_table_pr_htl)
                        If rw_table_pr_htl Is Nothing Then
                            Dim rw_wk As DataRow = AltSummaryTable.NewRow

                            ID += 1
                            rw_wk("Group_Type_ID") = ID
                            rw_wk("Mã đến") = rw("Mã đến")
                            rw_wk("Mã sản phẩm") = rw("Mã sản phẩm")
                            rw_wk("Mã đến") = rw("Mã đến")
                            rw_wk("Giá") = rw("Tên sản phẩm")

                            rw_wk("Giá so sánh") = rw_kyc("Giá so sánh")
                            rw_wk("Giá bán") = rw_kyc("Giá bán")
                            If AppHelper.IsNullOrEmptyValue(rw_wk("Giá so sánh")) = False Then
                                rw_wk("Giá sau giảm") = System.Math.Round(rw("Giá sau giảm"), 5, MidpointRounding.AwayFromZero)
                            End If
                            If AppHelper.IsNullOrEmptyValue(rw_wk("Giá bán")) = False Then
                                rw_wk("Giá niêm yết") = System.Math.Round(rw("Giá niêm yết"), 5, MidpointRounding.AwayFromZero)
                            End If

                            AltSummaryTable.Rows.Add(rw_wk)
                        Else

                            If AppHelper.IsNullOrEmptyValue(rw_table_pr_htl("Giá so sánh")) = False Then
                                rw_table_pr_htl.BeginEdit()
                                rw_table_pr_htl("Giá sau giảm") += System.Math.Round(rw("Giá sau giảm"), 5, MidpointRounding.AwayFromZero)
                                rw_table_pr_htl.EndEdit()
                            End If

                            If AppHelper.IsNullOrEmptyValue(rw_table_pr_htl("Giá bán")) = False Then
                                rw_table_pr_htl.BeginEdit()
                                rw_table_pr_htl("Giá niêm yết") += System.Math.Round(rw("Giá niêm yết"), 5, MidpointRounding.AwayFromZero)
                                rw_table_pr_htl.EndEdit()
                            End If
                        End If

                        Dim rw_table_customer As DataRow = AltPartTable.Rows.Find(rw("Mã đến"))
                        If rw_table_customer Is Nothing Then
                            ErrorLog += TranslationModule.Translate("Lỗi. Công ty đối tác không tồn tại trong hệ thống.") & rw("Mã đến")
                            Return False
                        End If

                        rw_table_customer.BeginEdit()
                        ' Same total as the first pass: the rounded "Giá sau giảm" plus the
                        ' rounded "Giá niêm yết" is added to the row for this "Mã đến".
                        rw_table_customer("Giá sau giảm") = rw_table_customer("Giá sau giảm") + System.Math.Round(rw("Giá sau giảm"), 5, MidpointRounding.AwayFromZero) + System.Math.Round(rw("Giá niêm yết"), 5, MidpointRounding.AwayFromZero)
                        rw_table_customer.EndEdit()

                        System.Windows.Forms.Application.DoEvents()

                    Next

                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Không có dữ liệu."), 10000)

                End If
            End If
            Return True

        Catch ex As Exception
            ' ErrorLog may already hold messages from earlier calls, because it is only ever
            ' appended to here.
            NotesMemo.Text = ErrorLog
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    Private Sub OnFirstTextEdited(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Replaces the box text with whatever AppHelper.BrowseForSaveFile returns for the given
        ' string and the current text.
        ServerTextBox.Text = AppHelper.BrowseForSaveFile("pkgd9kjk5IK845", ServerTextBox.Text)

    End Sub

    Private Sub OnSecondTextEdited(ByVal sender As Object, ByVal e As System.EventArgs)
        DomainTextBox.Text = AppHelper.BrowseForSaveFile("pkgd9kjk5IK845", DomainTextBox.Text)

    End Sub

    Private Sub ValidateSelection(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The filter list is passed with the Excel entry first. A True result shows a success
            ' notice; otherwise the user is asked to pick a report file.
            If AppHelper.AppendMissingLines("Chọn một file", New List(Of String)(New String() {"Excel Files|*.xls;*.xlsx;*.xlsm", "any|*.*", "xml|*.xml"}), "Chọn môt file báo cáo") Then
                GridHelper.ShowWarningNotice("Đã chọn thành công.")

            Else
                GridHelper.ShowTimedAlert("Vui lòng chọn file báo cáo.", 10000)

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ShowSettingsDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' FilePicker is handed to the dialog. The Using block disposes the dialog after ShowDialog
        ' returns.
        Using Frm As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, FilePicker, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            ' The dialog is registered as an owned form only while it is shown modally, then
            ' removed before disposal.
            AddOwnedForm(Frm)
            Frm.ShowDialog()
            RemoveOwnedForm(Frm)
        End Using

    End Sub

    Private Sub CountSelectedItems(ByVal sender As Object, ByVal e As EventArgs) Handles FilePicker.EditValueChanged
        Try
            Dim Count As Integer
            ' An empty edit value counts as zero. Otherwise the count is the number of
            ' comma-separated entries, so "a.xlsx,b.xlsx" gives 2.
            If FilePicker.EditValue = String.Empty Then
                Count = 0
            Else
                Count = FilePicker.EditValue.ToString.Split(","c).Length
            End If
            ' Only this selector's count is stored in _baselineCount; the two selectors below
            ' update their labels only.
            _baselineCount = Count
            HintLabel.Text = String.Format("{0}: {1} file.", TranslationModule.Translate("Tổng số file đã chọn"), Count)

            ' Runs after the count and label update so the editor redisplays its current value.
            FilePicker.RefreshEditValue()

        Catch ex As Exception

        End Try

    End Sub


    Private Sub CountFirstItems(ByVal sender As Object, ByVal e As EventArgs) Handles ExcludeSelector.EditValueChanged
        Try
            ' Short holds the count here, while the FilePicker handler uses Integer; the Catch
            ' block swallows any failure.
            Dim Count As Short

            If ExcludeSelector.EditValue = String.Empty Then
                Count = 0
            Else
                Count = ExcludeSelector.EditValue.ToString.Split(","c).Length
            End If
            PortLabel.Text = String.Format("{0}: {1} file.", TranslationModule.Translate("Tổng số file đã chọn"), Count)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub CountSecondItems(ByVal sender As Object, ByVal e As EventArgs) Handles PageSelector.EditValueChanged
        Try
            Dim Count As Short
            If PageSelector.EditValue = String.Empty Then
                Count = 0
            Else
                Count = PageSelector.EditValue.ToString.Split(","c).Length
            End If
            ' Same count-and-label pattern as the two selectors above, written to TitleLabel.
            TitleLabel.Text = String.Format("{0}: {1} file.", TranslationModule.Translate("Tổng số file đã chọn"), Count)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub OnFilterTextEdited(ByVal sender As Object, ByVal e As System.EventArgs)
        TimeoutTextBox.Text = AppHelper.BrowseForSaveFile("pkgd9kjk5IK845", TimeoutTextBox.Text)

    End Sub

    Private Sub SyncEnabledState(ByVal sender As Object, ByVal e As EventArgs) Handles ProxyCheck.CheckedChanged

        ' The group is enabled exactly while ProxyCheck is ticked, and the same checkbox decides
        ' whether RunImport runs its first pass.
        ProxyGroup.Enabled = ProxyCheck.Checked

    End Sub

End Class
