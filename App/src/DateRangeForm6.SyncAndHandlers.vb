' Rolls extra price rows from two table groups into their item and main tables, and handles the
' form's picker, browse, count and toggle events. RunSync walks each group's extra table row by
' row. For each row it looks up the matching detail row, then creates or adds to a row in the item
' table, and then raises PriceByBuy on the main row. It stops with False at the first row that
' fails a lookup or check. The two check boxes choose which groups RunSync processes, and their
' CheckedChanged handlers enable the matching option panels. The list handlers count
' comma-separated selections and show the count in labels.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.ServiceProcess
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.Utils.Menu
Imports System.Web
Imports WinSCP

Partial Public NotInheritable Class DateRangeForm6

    Inherits XtraForm

    ''' <summary>
    ''' Shows the wait form, then processes group one when ShowAllCheck is ticked and group two when
    ''' ExportCheck is ticked, in that order. Returns True when each chosen group finished or was
    ''' skipped, including when a group's tables are missing and only an alert is shown. On a False
    ''' return, rows changed by earlier iterations keep their changes, and the messages collect in
    ''' _errorLog.
    ''' </summary>
    Public Function RunSync() As Boolean
        Try
            ' The Finally block closes this wait form on every exit path, including the early
            ' Return False statements inside the loops.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            ' cz numbers newly created item rows and is not reset between the two groups, so if
            ' group one adds 3 rows, group two's first new row gets No = 4.
            Dim cz As Integer = 0

            If ShowAllCheck.Checked = True Then
                ' If any of the four group-one tables is Nothing, the whole group is skipped with
                ' a ten-second alert instead of failing the run.
                If GroupOneDetailTable IsNot Nothing And GroupOneItemTable IsNot Nothing And GroupOneExtraTable IsNot Nothing And GroupOneMainTable IsNot Nothing Then
                    LoadProgress.Properties.Step = 1
                    LoadProgress.Properties.PercentView = True
                    ' Maximum equals the extra row count and Step is 1, so after PerformStep on
                    ' the third of ten rows EditValue is 3 and the label reports 3 of 10.
                    LoadProgress.Properties.Maximum = GroupOneExtraTable.Rows.Count
                    LoadProgress.Properties.Minimum = 0
                    LoadProgress.EditValue = 0

                    For Each rtr As DataRow In GroupOneExtraTable.Rows
                        LoadProgress.PerformStep()
                        LoadProgress.Update()
                        ResultLabel.Text = String.Format(TranslationModule.Translate("Đang lấy dữ liệu (đã xử lý {0}) trong {1} dòng"), LoadProgress.EditValue, LoadProgress.Properties.Maximum)
                        ' A row with no ProductID stops the run, and the message names the row's
                        ' Name.
                        If AppHelper.IsNullOrEmptyValue(rtr.Item("ProductID")) Then
                            _errorLog += TranslationModule.Translate("Vui lòng nhập nhóm ") & rtr.Item("Name")
                            Return False
                        End If
                        Dim StringArray As Object() = {rtr.Item("GroupID"), rtr.Item("OptionID"), rtr.Item("ProductID")}
                        ' Rows.Find with an object array searches the primary key, so the detail
                        ' table's key must be GroupID, OptionID and ProductID in that order; a
                        ' table with no primary key throws, and the Catch block handles it.
                        Dim rOp As DataRow = GroupOneDetailTable.Rows.Find(StringArray)
                        If rOp Is Nothing Then
                            _errorLog += String.Format(TranslationModule.Translate("Không tìm thấy chi tiết Option của Sản phẩm {0} mã {1} Option {2} Nhóm {3}"), rtr.Item(CallerVerifier.GetString2(-1144246894)), rtr.Item("NameVI"), rtr.Item("ValueVI"), rtr.Item("GroupID"))
                            Return False
                        End If

                        ' The detail row must carry at least one of PriceAdd or PricePercent; the
                        ' run stops only when both are empty.
                        If AppHelper.IsNullOrEmptyValue(rOp.Item("PriceAdd")) And AppHelper.IsNullOrEmptyValue(rOp.Item("PricePercent")) Then
                            _errorLog += String.Format(TranslationModule.Translate("Sản phẩm {0} Option {1}, Nhóm {2} không thể thiết lập cả giá trị và phần trăm "), rtr.Item(CallerVerifier.GetString2(-1144246894)), rtr.Item("ValueVI"), rtr.Item("GroupID"))
                            Return False
                        End If

                        Dim cQ As Object() = {rtr.Item("ID"), rtr.Item("GroupID"), rtr.Item("OptionID"), rtr.Item("ProductID")}
                        ' The item table key is ID plus the three detail key columns, so repeated
                        ' extra rows for the same product and option merge into one item row.
                        Dim rOpro As DataRow = GroupOneItemTable.Rows.Find(cQ)
                        If rOpro Is Nothing Then
                            ' A new item row copies both price settings from the detail row and
                            ' fills each amount column only for a setting that is present; the
                            ' other amount column is left unset here.
                            Dim drNew As DataRow = GroupOneItemTable.NewRow
                            cz += 1
                            drNew.Item("No") = cz
                            drNew.Item("ID") = rtr.Item("ID")
                            drNew.Item("GroupID") = rtr.Item("GroupID")
                            drNew.Item("OptionID") = rtr.Item("OptionID")
                            drNew.Item(CallerVerifier.GetString2(-1144484059)) = rtr.Item("ProductID")
                            drNew.Item("PriceAdd") = rOp.Item("PriceAdd")
                            drNew.Item("PricePercent") = rOp.Item("PricePercent")

                            If Not AppHelper.IsNullOrEmptyValue(drNew.Item("PriceAdd")) Then
                                ' Rounding to 5 decimals with AwayFromZero moves midpoints up in
                                ' magnitude: a Decimal 1.000005 becomes 1.00001, and -1.000005
                                ' becomes -1.00001.
                                drNew.Item(CallerVerifier.GetString2(-1143703405)) = Math.Round(rtr.Item(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                            End If

                            If Not AppHelper.IsNullOrEmptyValue(drNew.Item("PricePercent")) Then
                                drNew.Item(CallerVerifier.GetString2(-1143703431)) = Math.Round(rtr.Item(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                            End If
                            GroupOneItemTable.Rows.Add(drNew)

                        Else
                            ' For an existing item row, the checks read the item row's own
                            ' PriceAdd and PricePercent rather than the current detail row's, and
                            ' each present setting adds the newly rounded amount to its running
                            ' total.
                            If Not AppHelper.IsNullOrEmptyValue(rOpro.Item("PriceAdd")) Then
                                rOpro.BeginEdit()
                                rOpro.Item(CallerVerifier.GetString2(-1143703405)) += Math.Round(rtr.Item(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                rOpro.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(rOpro.Item("PricePercent")) Then
                                rOpro.BeginEdit()
                                rOpro.Item(CallerVerifier.GetString2(-1143703431)) += Math.Round(rtr.Item(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                rOpro.EndEdit()
                            End If

                        End If
                        ' The main table is searched by ID alone, so its primary key must be that
                        ' single column.
                        Dim rCare As DataRow = GroupOneMainTable.Rows.Find(rtr.Item("ID"))
                        If rCare Is Nothing Then
                            _errorLog += TranslationModule.Translate("Không tìm thấy Sản phẩm mã ") & rtr.Item("ID")
                            Return False
                        Else
                            rCare.BeginEdit()
                            ' Only the rounded amount is added to PriceByBuy, and only when the
                            ' option uses PriceAdd. Each matching extra row raises the
                            ' price again.
                            If Not AppHelper.IsNullOrEmptyValue(rOp.Item("PriceAdd")) Then
                                rCare.Item("PriceByBuy") = rCare.Item("PriceByBuy") + Math.Round(rtr.Item(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                            End If
                            rCare.EndEdit()

                        End If
                        ' DoEvents lets the progress bar and label repaint during the loop, and it
                        ' also lets other UI events run while the tables are being edited.
                        Application.DoEvents()
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Chưa chọn thiết lập sản phẩm add-on"), 10000)

                End If

            End If
            ' Group two runs after group one and independently of it, reusing the same progress
            ' bar, label and cz counter.
            If ExportCheck.Checked = True Then
                LoadProgress.Properties.Step = 1
                LoadProgress.Properties.PercentView = True
                If GroupTwoDetailTable IsNot Nothing And GroupTwoItemTable IsNot Nothing And GroupTwoExtraTable IsNot Nothing And GroupTwoMainTable IsNot Nothing Then
                    LoadProgress.Properties.Maximum = GroupTwoExtraTable.Rows.Count
                    LoadProgress.Properties.Minimum = 0
                    LoadProgress.EditValue = 0

                    For Each rtr As DataRow In GroupTwoExtraTable.Rows
                        LoadProgress.PerformStep()
                        LoadProgress.Update()
                        Application.DoEvents()
                        ' Unlike in group one, DoEvents also runs before the label update here, as
                        ' well as at the end of each row.
                        ResultLabel.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721299)), LoadProgress.EditValue, LoadProgress.Properties.Maximum)
                        If AppHelper.IsNullOrEmptyValue(rtr.Item("ProductID")) Then
                            _errorLog += "Vui lòng nhập nhóm " & rtr.Item("Name")
                            Return False
                        End If
                        Dim cQ As Object() = {rtr.Item("GroupID"), rtr.Item("OptionID"), rtr.Item("ProductID")}
                        Dim rOp As DataRow = GroupTwoDetailTable.Rows.Find(cQ)
                        If rOp Is Nothing Then
                            _errorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721374)), rtr.Item(CallerVerifier.GetString2(-1144246894)), rtr.Item("NameVI"), rtr.Item("ValueVI"), rtr.Item("GroupID"))
                            Return False
                        End If

                        If AppHelper.IsNullOrEmptyValue(rOp.Item("PriceAdd")) And AppHelper.IsNullOrEmptyValue(rOp.Item("PricePercent")) Then
                            _errorLog += String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143721023)), rtr.Item(CallerVerifier.GetString2(-1144246894)), rtr.Item("ValueVI"), rtr.Item("GroupID"))
                            Return False
                        End If

                        Dim cQ1 As Object() = {rtr.Item("ID"), rtr.Item("GroupID"), rtr.Item("OptionID"), rtr.Item("ProductID")}
                        Dim rOpro As DataRow = GroupTwoItemTable.Rows.Find(cQ1)
                        If rOpro Is Nothing Then
                            Dim drNew As DataRow = GroupTwoItemTable.NewRow
                            cz += 1
                            drNew.Item("No") = cz
                            drNew.Item("ID") = rtr.Item("ID")
                            drNew.Item("GroupID") = rtr.Item("GroupID")
                            drNew.Item("OptionID") = rtr.Item("OptionID")
                            drNew.Item(CallerVerifier.GetString2(-1144484059)) = rtr.Item("ProductID")
                            drNew.Item("PriceAdd") = rOp.Item("PriceAdd")
                            drNew.Item("PricePercent") = rOp.Item("PricePercent")

                            If Not AppHelper.IsNullOrEmptyValue(drNew.Item("PriceAdd")) Then
                                drNew.Item(CallerVerifier.GetString2(-1143703405)) = Math.Round(rtr.Item(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                            End If

                            If Not AppHelper.IsNullOrEmptyValue(drNew.Item("PricePercent")) Then
                                drNew.Item(CallerVerifier.GetString2(-1143703431)) = Math.Round(rtr.Item(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                            End If
                            GroupTwoItemTable.Rows.Add(drNew)

                        Else
                            If Not AppHelper.IsNullOrEmptyValue(rOpro.Item("PriceAdd")) Then
                                rOpro.BeginEdit()
                                rOpro.Item(CallerVerifier.GetString2(-1143703405)) += Math.Round(rtr.Item(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero)
                                rOpro.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(rOpro.Item("PricePercent")) Then
                                rOpro.BeginEdit()
                                rOpro.Item(CallerVerifier.GetString2(-1143703431)) += Math.Round(rtr.Item(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                                rOpro.EndEdit()
                            End If

                        End If
                        Dim rCare As DataRow = GroupTwoMainTable.Rows.Find(rtr.Item("ID"))
                        If rCare Is Nothing Then
                            _errorLog += TranslationModule.Translate(CallerVerifier.GetString2(-1143721160)) & rtr.Item("ID")
                            Return False
                        Else
                            rCare.BeginEdit()
                            ' Unlike group one, group two adds both rounded amounts to PriceByBuy
                            ' on every row, whichever of PriceAdd or PricePercent the option uses.
                            rCare.Item("PriceByBuy") = rCare.Item("PriceByBuy") + Math.Round(rtr.Item(CallerVerifier.GetString2(-1143721588)), 5, MidpointRounding.AwayFromZero) + Math.Round(rtr.Item(CallerVerifier.GetString2(-1144110079)), 5, MidpointRounding.AwayFromZero)
                            rCare.EndEdit()

                        End If
                        Application.DoEvents()
                    Next

                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Chưa chọn thiết lập sản phẩm box"), 10000)

                End If
            End If
            Return True
        Catch ex As Exception
            ' _errorLog is copied to txt_Content only here; a validation failure returns False
            ' through the Try without reaching this block.
            txt_Content.Text = _errorLog
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function


    Private Sub OnFirstTextChanged(sender As Object, e As EventArgs)
        ' The save-file dialog starts from the current SearchText value, and its result replaces
        ' the text.
        SearchText.Text = AppHelper.BrowseForSaveFile("Thiết lập sản phẩm kèm", SearchText.Text)
    End Sub


    Private Sub OnSecondTextChanged(sender As Object, e As EventArgs)
        ReportText.Text = AppHelper.BrowseForSaveFile("Thiết lập sản phẩm kèm", ReportText.Text)
    End Sub

    Private Sub OnValidateClick(sender As Object, e As EventArgs)
        Try
            ' A True result from AppendMissingLines shows a warning notice. False shows a
            ' ten-second alert saying the chosen document type is still open on another machine
            ' and must be closed before uploading. Exceptions are swallowed, so a failure shows
            ' nothing.
            If AppHelper.AppendMissingLines(CallerVerifier.GetString2(-1143720838), New List(Of String)(New String() {CallerVerifier.GetString2(-1144482450), CallerVerifier.GetString2(-1143720877), CallerVerifier.GetString2(-1143720910)}), CallerVerifier.GetString2(-1144098366)) Then
                GridHelper.ShowWarningNotice(CallerVerifier.GetString2(-1144109796))
            Else
                GridHelper.ShowTimedAlert("Loại tài liệu bạn chọn đang được mở trên một máy khác và chưa được đóng lại, vui lòng đóng chúng lại trước khi tải dữ liệu lên hệ thống", 10000)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnBrowseClick(sender As Object, e As EventArgs)
        ' The picker is shown modally, owned by this form, sized 1024 by 728 and given StatusList;
        ' Using disposes it once the dialog closes.
        Using frm As New RowPickerForm2(String.Empty,
                                       1024, 728, String.Empty, StatusList, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            Me.AddOwnedForm(frm)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub OnCountItemsChanged(sender As Object, e As EventArgs) Handles StatusList.EditValueChanged
        Try
            Dim selectedCount As Integer

            ' Counts comma-separated entries: "A,B,C" gives 3 and an empty value gives 0. Split
            ' keeps empty entries, so "A," counts as 2.
            If StatusList.EditValue = String.Empty Then
                selectedCount = 0
            Else
                selectedCount = StatusList.EditValue.ToString.Split(CChar(",")).Length
            End If
            ' _pageCount keeps the count for use outside this handler.
            _pageCount = selectedCount
            ' The format string has only the placeholder {1}, so the translated text passed as {0}
            ' does not appear in the label.
            TotalLabel.Text = String.Format("Đã chọn (Tổng số {1} sản phẩm)", TranslationModule.Translate("sản phẩm kèm"), selectedCount)
            StatusList.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OnRefreshCountLabel(sender As Object, e As EventArgs) Handles RegionList.EditValueChanged
        Try
            ' Int16 holds at most 32767; a larger count throws OverflowException, which the empty
            ' Catch swallows, leaving FooterLabel unchanged.
            Dim selectedCount As Int16
            If RegionList.EditValue = String.Empty Then
                selectedCount = 0
            Else
                selectedCount = RegionList.EditValue.ToString.Split(CChar(",")).Length
            End If

            FooterLabel.Text = String.Format("Đã chọn (Tổng số {1} sản phẩm)", TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), selectedCount)

        Catch ex As Exception
        End Try
    End Sub
    Private Sub OnRefreshSecondCountLabel(sender As Object, e As EventArgs) Handles ProductList.EditValueChanged
        Try
            ' Uses the same counting and Int16 limit as the handler above and shows the result in
            ' MainLabel; the translated argument is again unused by the format string.
            Dim selectedCount As Int16
            If ProductList.EditValue = String.Empty Then
                selectedCount = 0
            Else
                selectedCount = ProductList.EditValue.ToString.Split(CChar(",")).Length
            End If

            MainLabel.Text = String.Format("Đã chọn (Tổng số {1} sản phẩm)", TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), selectedCount)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnFirstCheckChanged(sender As Object, e As EventArgs) Handles ShowAllCheck.CheckedChanged
        ' Both panels follow ShowAllCheck, the same box that gates group one in RunSync.
        OptionsGroup.Enabled = ShowAllCheck.Checked
        FilterGroup.Enabled = ShowAllCheck.Checked
    End Sub

    Private Sub OnSecondCheckChanged(sender As Object, e As EventArgs) Handles ExportCheck.CheckedChanged
        ' ActionGroup follows ExportCheck, which gates group two in RunSync.
        ActionGroup.Enabled = ExportCheck.Checked
    End Sub

    ''' <summary>
    ''' Both run buttons do the same thing: each only refreshes the period text.
    ''' </summary>
    Private Sub OnPrimaryRunClick(sender As Object, e As EventArgs)
        RefreshPeriodText()

    End Sub

    Private Sub OnSecondaryRunClick(sender As Object, e As EventArgs)
        RefreshPeriodText()

    End Sub


End Class
