' Folds item rows into summary and header tables and keeps several count labels in step with
' comma-separated editor values. SynchronizeTables runs up to two passes, one over the Left tables
' when AutoStartCheck is checked and one over the Right tables when cbup_06 is checked. Each item
' row is checked against its detail table, then merged into a summary row keyed by ServNo,
' CusCode, PayMode and PrefixNa, and its amounts are added to the header row for its ServNo. The
' first item that fails a check ends the run: a description is appended to _defaultFilter and the
' method returns False. The EditValueChanged handlers count comma-separated entries and write the
' count into their labels.
Partial Public NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the entry count of CompanyCodesEdit; only CountSelectedItems sets it.
    ''' </summary>
    Private _selectedCount As Integer

    ''' <summary>
    ''' Returns True when every enabled pass finishes or is skipped for lack of tables, and False on
    ''' the first invalid item or any exception. Rows merged before a failure stay in the summary
    ''' and header tables, because nothing is rolled back.
    ''' </summary>
    Public Function SynchronizeTables() As Boolean
        Try
            ' The wait form is shown before any work; the Finally block closes it on every exit,
            ' including the early Return False statements inside the loops.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' Counts new summary rows for SeqNo and is not reset between the two passes. If the
            ' left pass adds 3 summary rows, the first new right summary row gets SeqNo 4.
            Dim sayxRow As Integer = 0
            'ภาษี
            If AutoStartCheck.Checked Then
                ' All four Left tables must exist, otherwise only an alert is shown. The right
                ' pass still runs, so the method can return True without merging anything here.
                ' The plain And evaluates every test, which is harmless because each is only a
                ' null check.
                If LeftDetailTable IsNot Nothing And LeftSummaryTable IsNot Nothing And LeftItemTable IsNot Nothing And LeftHeaderTable IsNot Nothing Then
                    ImportProgress.Properties.Step = 1
                    ImportProgress.Properties.PercentView = True
                    ' The maximum is the item count with step 1, and PerformStep runs before each
                    ' row is processed, so the label reads 1/N while the first of N rows is
                    ' handled.
                    ImportProgress.Properties.Maximum = LeftItemTable.Rows.Count
                    ImportProgress.Properties.Minimum = 0
                    ImportProgress.EditValue = 0
                    For Each drs As DataRow In LeftItemTable.Rows
                        ImportProgress.PerformStep()
                        ImportProgress.Update()
                        LabelControl2.Text = String.Format(TranslationModule.Translate("{0}/{1}"), ImportProgress.EditValue, ImportProgress.Properties.Maximum)

                        'ถ้าไม่มีคำนำหน้าชื่อ
                        If AppHelper.IsNullOrEmptyValue(drs.Item("PrefixNa")) Then
                            ' Missing PrefixNa stops the run at once; the message names the
                            ' customer so the user can find the row.
                            _defaultFilter += TranslationModule.Translate("ชื่อ: ") & drs.Item("CusName")
                            Return False
                        End If

                        'ถ้าไม่พบข้อมูลผู้เสียภาษีหรือผู้ใช้บริการ
                        Dim kasfRowKey As Object() = {drs.Item("CusCode"), drs.Item("PayMode"), drs.Item("PrefixNa")}
                        ' Rows.Find with an array needs the detail table's primary key to be
                        ' exactly CusCode, PayMode and PrefixNa, in that order; otherwise Find
                        ' throws and the Catch block reports it.
                        Dim kasfRows As DataRow = LeftDetailTable.Rows.Find(kasfRowKey)
                        If kasfRows Is Nothing Then
                            _defaultFilter += String.Format(TranslationModule.Translate("ชื่อ: {0}/{1} วันที่จ่าย: {2} รอบ: {3}"), drs.Item("TaxName"), drs.Item("TitleNa"), drs.Item("PayDate"), drs.Item("CusCode"))
                            Return False
                        End If
                        'ถ้าไม่พบทั้ง Address และ PostNo
                        If AppHelper.IsNullOrEmptyValue(kasfRows.Item("Address1")) And AppHelper.IsNullOrEmptyValue(kasfRows.Item("PostNo")) Then
                            _defaultFilter += String.Format(TranslationModule.Translate("ชื่อ: {0} วันที่จ่าย: {1} รอบ: {2}"), drs.Item("TaxName"), drs.Item("PayDate"), drs.Item("CusCode"))
                            Return False
                        End If

                        'ถ้าไม่พบข้อมูลสรุปรอบตั๋ว
                        Dim kasfPayKey As Object() = {drs.Item("ServNo"), drs.Item("CusCode"), drs.Item("PayMode"), drs.Item("PrefixNa")}
                        ' The summary key adds ServNo in front of the detail key, so one customer
                        ' gets a separate summary row for each ServNo.
                        Dim kasfPay As DataRow = LeftSummaryTable.Rows.Find(kasfPayKey)
                        If kasfPay Is Nothing Then
                            Dim newkasfRow As DataRow = LeftSummaryTable.NewRow
                            sayxRow += 1
                            newkasfRow.Item("SeqNo") = sayxRow
                            newkasfRow.Item("ServNo") = drs.Item("ServNo")
                            newkasfRow.Item("CusCode") = drs.Item("CusCode")
                            newkasfRow.Item("PayMode") = drs.Item("PayMode")
                            newkasfRow.Item("PrefixName") = drs.Item("PrefixNa")
                            newkasfRow.Item("Address1") = kasfRows.Item("Address1")
                            newkasfRow.Item("PostNo") = kasfRows.Item("PostNo")
                            ' PayTax is set only when Address1 has a value and PayNet only when
                            ' PostNo has a value, so a customer with only a PostNo gets no PayTax.
                            ' Rounding keeps 5 decimals with midpoints away from zero, so 2.000005
                            ' becomes 2.00001.
                            If Not AppHelper.IsNullOrEmptyValue(newkasfRow.Item("Address1")) Then newkasfRow.Item("PayTax") = Math.Round(drs.Item("Amount"), 5, MidpointRounding.AwayFromZero)
                            If Not AppHelper.IsNullOrEmptyValue(newkasfRow.Item("PostNo")) Then newkasfRow.Item("PayNet") = Math.Round(drs.Item("NetPrice"), 5, MidpointRounding.AwayFromZero)
                            LeftSummaryTable.Rows.Add(newkasfRow)
                        Else
                            ' Later items for the same key add to the existing totals. The tests
                            ' read the stored Address1 and PostNo of the summary row, which were
                            ' copied from the detail row when the summary row was created.
                            If Not AppHelper.IsNullOrEmptyValue(kasfPay.Item("Address1")) Then
                                kasfPay.BeginEdit()
                                kasfPay.Item("PayTax") += Math.Round(drs.Item("Amount"), 5, MidpointRounding.AwayFromZero)
                                kasfPay.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(kasfPay.Item("PostNo")) Then
                                kasfPay.BeginEdit()
                                kasfPay.Item("PayNet") += Math.Round(drs.Item("NetPrice"), 5, MidpointRounding.AwayFromZero)
                                kasfPay.EndEdit()
                            End If
                        End If
                        'ถ้าไม่พบรอบวัน
                        Dim eepkdRows As DataRow = LeftHeaderTable.Rows.Find(drs.Item("ServNo"))
                        ' This check comes after the summary merge, so a failing item has already
                        ' added to its summary row when the run stops.
                        If eepkdRows Is Nothing Then
                            _defaultFilter += TranslationModule.Translate("วันที่จ่าย: ") & drs.Item("ServNo")
                            Return False
                        End If
                        eepkdRows.BeginEdit()
                        ' The header total gets both rounded amounts. With Amount 100.5 and
                        ' NetPrice 7.035, TotalAmoun grows by 107.535.
                        eepkdRows.Item("TotalAmoun") = eepkdRows.Item("TotalAmoun") + Math.Round(drs.Item("Amount"), 5, MidpointRounding.AwayFromZero) + Math.Round(drs.Item("NetPrice"), 5, MidpointRounding.AwayFromZero)
                        eepkdRows.EndEdit()
                        ' Lets the form repaint the progress bar and label between rows. It also
                        ' lets other UI events run while the loop is in progress.
                        Application.DoEvents()
                    Next
                Else
                    ' Shown with a 10000 duration when any Left table is missing.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ยังไม่มีข้อมูลการเงินในระบบ ! กรุณานำเข้าข้อมูลก่อน"), 10000)
                End If
            End If
            'หัก ณ ที่จ่าย
            If cbup_06.Checked Then
                ImportProgress.Properties.Step = 1
                ImportProgress.Properties.PercentView = True
                ' The same checks and merge as the left pass, on the Right tables. SeqNo continues
                ' from the left pass's count.
                If RightDetailTable IsNot Nothing And RightSummaryTable IsNot Nothing And RightItemTable IsNot Nothing And RightHeaderTable IsNot Nothing Then
                    ImportProgress.Properties.Maximum = RightItemTable.Rows.Count
                    ImportProgress.Properties.Minimum = 0
                    ImportProgress.EditValue = 0
                    For Each drs As DataRow In RightItemTable.Rows
                        ImportProgress.PerformStep()
                        ImportProgress.Update()
                        Application.DoEvents()
                        LabelControl2.Text = String.Format(TranslationModule.Translate("{0}/{1}"), ImportProgress.EditValue, ImportProgress.Properties.Maximum)

                        'ถ้าไม่มีคำนำหน้าชื่อ
                        If AppHelper.IsNullOrEmptyValue(drs.Item("PrefixNa")) Then
                            _defaultFilter += "ชื่อ: " & drs.Item("CusName")
                            Return False
                        End If

                        'ถ้าไม่พบข้อมูลผู้เสียภาษีหรือผู้ใช้บริการ
                        Dim kasfRowKey As Object() = {drs.Item("CusCode"), drs.Item("PayMode"), drs.Item("PrefixNa")}
                        Dim kasfRows As DataRow = RightDetailTable.Rows.Find(kasfRowKey)
                        If kasfRows Is Nothing Then
                            _defaultFilter += String.Format(TranslationModule.Translate("ชื่อ: {0}/{1} วันที่จ่าย: {2} รอบ: {3}"), drs.Item("TaxName"), drs.Item("TitleNa"), drs.Item("PayDate"), drs.Item("CusCode"))
                            Return False
                        End If

                        'ถ้าไม่พบทั้ง Address และ PostNo
                        If AppHelper.IsNullOrEmptyValue(kasfRows.Item("Address1")) And AppHelper.IsNullOrEmptyValue(kasfRows.Item("PostNo")) Then
                            _defaultFilter += String.Format(TranslationModule.Translate("ชื่อ: {0} วันที่จ่าย: {1} รอบ: {2}"), drs.Item("TaxName"), drs.Item("PayDate"), drs.Item("CusCode"))
                            Return False
                        End If

                        'ถ้าไม่พบข้อมูลสรุปรอบตั๋ว
                        Dim kasfPayKey As Object() = {drs.Item("ServNo"), drs.Item("CusCode"), drs.Item("PayMode"), drs.Item("PrefixNa")}
                        Dim kasfPay As DataRow = RightSummaryTable.Rows.Find(kasfPayKey)
                        If kasfPay Is Nothing Then
                            Dim newkasfRow As DataRow = RightSummaryTable.NewRow
                            sayxRow += 1
                            newkasfRow.Item("SeqNo") = sayxRow
                            newkasfRow.Item("ServNo") = drs.Item("ServNo")
                            newkasfRow.Item("CusCode") = drs.Item("CusCode")
                            newkasfRow.Item("PayMode") = drs.Item("PayMode")
                            newkasfRow.Item("PrefixName") = drs.Item("PrefixNa")
                            newkasfRow.Item("Address1") = kasfRows.Item("Address1")
                            newkasfRow.Item("PostNo") = kasfRows.Item("PostNo")
                            If Not AppHelper.IsNullOrEmptyValue(newkasfRow.Item("Address1")) Then newkasfRow.Item("PayTax") = Math.Round(drs.Item("Amount"), 5, MidpointRounding.AwayFromZero)
                            If Not AppHelper.IsNullOrEmptyValue(newkasfRow.Item("PostNo")) Then newkasfRow.Item("PayNet") = Math.Round(drs.Item("NetPrice"), 5, MidpointRounding.AwayFromZero)
                            RightSummaryTable.Rows.Add(newkasfRow)
                        Else
                            If Not AppHelper.IsNullOrEmptyValue(kasfPay.Item("Address1")) Then
                                kasfPay.BeginEdit()
                                kasfPay.Item("PayTax") += Math.Round(drs.Item("Amount"), 5, MidpointRounding.AwayFromZero)
                                kasfPay.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(kasfPay.Item("PostNo")) Then
                                kasfPay.BeginEdit()
                                kasfPay.Item("PayNet") += Math.Round(drs.Item("NetPrice"), 5, MidpointRounding.AwayFromZero)
                                kasfPay.EndEdit()
                            End If
                        End If

                        'ถ้าไม่พบรอบวัน
                        Dim eepkdRows As DataRow = RightHeaderTable.Rows.Find(drs.Item("ServNo"))
                        If eepkdRows Is Nothing Then
                            _defaultFilter += TranslationModule.Translate("วันที่จ่าย: ") & drs.Item("ServNo")
                            Return False
                        End If
                        eepkdRows.BeginEdit()
                        eepkdRows.Item("TotalAmoun") = eepkdRows.Item("TotalAmoun") + Math.Round(drs.Item("Amount"), 5, MidpointRounding.AwayFromZero) + Math.Round(drs.Item("NetPrice"), 5, MidpointRounding.AwayFromZero)
                        eepkdRows.EndEdit()
                        Application.DoEvents()
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("ยังไม่มีข้อมูลการเงินในระบบ ! กรุณานำเข้าข้อมูลก่อน"), 10000)
                End If
            End If
            ' Reached when both passes finish, or when a pass is unchecked or skipped because its
            ' tables are missing.
            Return True
        Catch e As Exception
            ' Only an exception copies the accumulated _defaultFilter text into TextEdit1.
            ' Validation failures return False without touching it.
            TextEdit1.Text = _defaultFilter
            GridHelper.ShowTimedAlert(e.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function

    Private Sub FormatFirstEditorText(sender As Object, e As EventArgs)
        ' The path returned by the browse helper replaces PathEdit's text, with the current text
        ' passed in as the starting value.
        PathEdit.Text = AppHelper.BrowseForSaveFile(".", PathEdit.Text)
    End Sub

    Private Sub FormatSecondEditorText(sender As Object, e As EventArgs)
        ' Same browse helper as the handler above, but its result goes into UserNameEdit.
        UserNameEdit.Text = AppHelper.BrowseForSaveFile(".", UserNameEdit.Text)
    End Sub

    Private Sub ValidateSelection(sender As Object, e As EventArgs)
        Try
            ' Any exception ends this handler with its message shown in an alert.
            If AppHelper.AppendMissingLines("epmt_account", New List(Of String)(New String() {"Expense", "Payment", "Vat"}), "Redoney") Then
                GridHelper.ShowWarningNotice("อนุมัติจ่ายเรียบร้อย !")
            Else
                GridHelper.ShowTimedAlert("ไม่สามารถส่งข้อมูลนี้ไปยังฐานข้อมูลระบบการบัญชีได้", 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenSettingsDialog(sender As Object, e As EventArgs)
        ' The picker gets CompanyCodesEdit, so what it selects can change that editor and fire
        ' CountSelectedItems.
        Dim vag As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, CompanyCodesEdit, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        ' The picker is owned by this form only while the modal dialog is open. Ownership is
        ' removed and the picker disposed as soon as ShowDialog returns.
        Me.AddOwnedForm(vag)
        vag.ShowDialog()
        Me.RemoveOwnedForm(vag)
        vag.Dispose()
    End Sub

    ''' <summary>
    ''' Counts comma-separated entries: "A,B,C" gives 3, "A" gives 1 and "A," gives 2, because Split
    ''' keeps the empty last piece. An empty value gives 0.
    ''' </summary>
    Private Sub CountSelectedItems(sender As Object, e As EventArgs) Handles CompanyCodesEdit.EditValueChanged
        Try
            Dim ase As Integer
            If CompanyCodesEdit.EditValue = String.Empty Then
                ase = 0
            Else
                ase = CompanyCodesEdit.EditValue.ToString.Split(",").Length
            End If
            ' Stored before the label is written, so the field holds the count even if a later
            ' step throws.
            _selectedCount = ase
            RefreshLabel.Text = String.Format("{0} บริษัท : {1} ศูนย์", TranslationModule.Translate(".น.โดยมี"), ase)
            ' Any exception is swallowed, which leaves the label and field as they were before the
            ' failing step.
            CompanyCodesEdit.RefreshEditValue()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CountSecondEditorItems(sender As Object, e As EventArgs) Handles ModeCombo.EditValueChanged
        Try
            ' Int16 holds at most 32767. A longer list throws on assignment, and the empty Catch
            ' leaves LevelLabel unchanged.
            Dim ase As Int16
            If ModeCombo.EditValue = String.Empty Then
                ase = 0
            Else
                ase = ModeCombo.EditValue.ToString.Split(",").Length
            End If
            ' Unlike CountSelectedItems, this handler stores the count only in LevelLabel.
            LevelLabel.Text = String.Format("{0} บริษัท : {1} ศูนย์", TranslationModule.Translate("โดยมี"), ase)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CountThirdEditorItems(sender As Object, e As EventArgs) Handles RichTextEdit12.EditValueChanged
        Try
            ' Same counting rule and Int16 limit as the ModeCombo handler, applied to
            ' RichTextEdit12.
            Dim ase As Int16
            If RichTextEdit12.EditValue = String.Empty Then
                ase = 0
            Else
                ase = RichTextEdit12.EditValue.ToString.Split(",").Length
            End If
            LabelInfo12.Text = String.Format("{0} บริษัท : {1} ศูนย์", TranslationModule.Translate("โดยมี"), ase)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same counting rule as the handlers above, writing to ServerHintLabel with a different
    ''' translated prefix.
    ''' </summary>
    Private Sub CountFourthEditorItems(sender As Object, e As EventArgs) Handles cbCode_06.EditValueChanged
        Try
            Dim ase As Int16
            If cbCode_06.EditValue = String.Empty Then
                ase = 0
            Else
                ase = cbCode_06.EditValue.ToString.Split(",").Length
            End If
            ServerHintLabel.Text = String.Format("{0} บริษัท : {1} ศูนย์", TranslationModule.Translate(".ใน"), ase)
        Catch ex As Exception

        End Try
    End Sub
End Class
