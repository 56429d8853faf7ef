' Loads a record's data set and prints or previews it through a report layout named in the data,
' and also builds a tab-separated text line from a template of field numbers and marked literal
' text. PrintOrPreviewReport and PrintReportCopiesAsync share one flow: load the data set, loop
' once per copy using a count from the first row of the report table, bind a freshly loaded layout
' to the data set, then raise a success or failure alert. BuildTemplateText takes its template,
' separator, culture name and wrapping text from the shared ReportContext.PrintJobRunner object,
' so that object must be filled before it is called. BuildFileName, BuildDatabaseConnectionString
' and ResetRowValues each work on one data row or on configuration segments.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Partial Public NotInheritable Class DataSetLoader

#Region "Print"
    ''' <summary>
    ''' Builds one line from a template. The template is split on a separator character, and each
    ''' trimmed token becomes one tab-terminated field. An empty token gives an empty field. A bare
    ''' number N gives field N from the list built below. A token wrapped in the marker string gives
    ''' its inner text as-is. A number joined to a marked literal gives the value with the literal
    ''' before or after it. The final tab is removed, and the line is wrapped in ReportTitle and
    ''' CustomerName. Every failure returns an empty string instead of a partial line.
    ''' </summary>
    Private Shared Function BuildTemplateText(dataSet As DataSet, useContactEmail As Boolean, showErrors As Boolean) As String
        Dim result As String
        Try
            ' Only row indexes of 1 or less get text; any later row returns an empty string
            ' without reading the data set.
            If ReportContext.PrintJobRunner.RowIndex > 1 Then
                Return String.Empty
            End If

            ' SODSeedConfigView runs only while LastError is Nothing, before the template source
            ' is picked. If LastError is still Nothing and useContactEmail is False,
            ' template.Length throws and the Catch returns an empty string.
            If ReportContext.PrintJobRunner.LastError Is Nothing Then ReportContext.PrintJobRunner.SODSeedConfigView()
            Dim template As String
            If useContactEmail Then template = ReportContext.PrintJobRunner.ContactEmail Else template = ReportContext.PrintJobRunner.LastError
            ' Because And evaluates both sides, both checks always run. An empty template aborts
            ' only when DocumentNumber is set. With an empty DocumentNumber, the empty template
            ' splits into one empty token that becomes a single tab. That tab is then removed, so
            ' the result is just ReportTitle followed by CustomerName.
            If template.Length = 0 And ReportContext.PrintJobRunner.DocumentNumber <> String.Empty Then
                If showErrors Then GridHelper.ShowErrorAlert(" Khách hàng không tồn tại trường thông tin " & ReportContext.PrintJobRunner.DocumentNumber & " ?", 5000)
                Return String.Empty
            End If
            result = String.Empty
            Dim values As New List(Of String)
            ' A template number N reads values(N - 1), so template numbers run from 1 to 46,
            ' following the order of these Add calls. Every entry reads Rows(0) of its table, so
            ' an empty or missing table throws, and the Catch returns an empty string.
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0)("makh")) 'Mã khách hàng 0
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143759840)).Rows(0)("makh")) 'Mã khách hàng 1
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143759840)).Rows(0)("tenkh")) 'Tên khách hàng 2
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143759840)).Rows(0)("diachi")) 'Địa chỉ khách hàng 3
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143759840)).Rows(0)("email")) 'Email khách hàng 4
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("_namekhnhom")) ' Tên nhóm khách 5
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)("pSMS")) 'Password SMS 6
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("emailkt")) ' Email kế toán 7
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("madk")) ' Mã đại lý kinh doanh 8
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("makennhat")) ' Mã kênh nhận hàng 9
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("duonglk")) ' Đoan LK 10
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("xa")) ' Xã 11
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("huyen")) ' Huyện 12
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("tinh")) ' Tỉnh 13
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("makenkinhdoanh")) ' Mã  kênh bán hàng 14
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("masrc")) ' Mã nguồn nhập dữ liệu 15
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("macn")) ' Mã chi nhánh 16
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("mann")) ' Mã người nhập 17
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("manhom")) ' Mã nhóm khách 18
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("mathe")) ' Mã thẻ khách 19
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("maql")) ' Mã quản lý trong ERP 20
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("kdc")) ' Kho đặt cọc -21
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("szalo")) ' Szalo -22
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("facebook")) ' Facebook -23
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("reminddingiay")) '-24
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("dischhd")) ' Đổi số nay mã thuế -25
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("thueso")) ' Mã số thuế-26
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("masorder")) ' Mã order web -27
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("manhomid")) ' id nhóm khách -28
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("datatextinh")) ' Thời gian tính lãi. -29
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m1qmin")) ' Số lượng. -30
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m1tlck")) ' Tỉ lệ chiết khấu Doanh số -31
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m1tlcks")) ' Tỉ lệ chiết khấu sâu Doanh số -32
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m1tlckht")) ' Tỉ lệ chiết khấu hoàn thành Doanh số. -33
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m2tlck")) ' Tỉ lệ thưởng cả năm. -34
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m2tlcks")) ' Tỉ lệ thưởng sâu Doanh số -35
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m2tlckht")) ' Tỉ lệ thưởng hoàn thành hệ thống. -36
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m1tlck2")) ' Tỉ lệ chiết khấu Sản lượng -37
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m1tlcks2")) ' Tỉ lệ chiết khấu Sản Lượng -38
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m1tlckht2")) ' Tỉ lệ Chiết khấu hoàn thành theo sản lượng -39
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m2tlck2")) ' Tỉ lệ chiết khấu cả năm theo sản lượng -40
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m2tlcks2")) ' Tỉ lệ thưởng sâu Sản Lượng -41
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("m2tlckht2")) ' Tỉ lệ thưởng hoàn thành sản Lượng -42
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("msupp")) ' Mã kho điều chuyển -43
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("isnovat")) ' Y/N  - Thuế VAT -44
            values.Add(dataSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)("minocom_ht")) '  Thời gian hiệu lực của thưởng năm. Theo 'm/d/y' -45
            ' CChar keeps only the first character of ReceiverName, so a longer setting still
            ' splits on that single character.
            Dim parts As String() = template.Split(CChar(ReportContext.PrintJobRunner.ReceiverName))
            'Xu ly
            For index As Integer = 0 To parts.Length - 1
                ' Trimming lets the template put spaces around separators, so "1 ; 3" and "1;3"
                ' give the same tokens.
                parts(index) = parts(index).Trim()
                If parts(index) = String.Empty Then
                    ' An empty token still emits a tab, which keeps later columns in place. With
                    ' ";" as separator, "1;;3" gives value 1, an empty column, then value 3.
                    result &= vbTab

                ElseIf IsNumeric(parts(index)) Then
                    ' Numbers up to values.Count pass this check. A token of 0 or a negative
                    ' number passes too, but values(-1) then throws and ends in the Catch. A
                    ' decimal token such as 2.5 makes Convert.ToInt32 throw first.
                    If Convert.ToInt32(parts(index)) <= values.Count Then
                        ' Only fields above 8 whose text is numeric are formatted as amounts, so
                        ' fields 1 to 8 always print their raw text. The token string minus 1 is
                        ' converted at run time into the list index.
                        If (IsNumeric(values(parts(index) - 1)) And CDbl(parts(index)) > 8) Then
                            ' The point is swapped for the current culture's decimal separator
                            ' before Convert.ToDecimal, which parses with the current culture.
                            Dim amount As Decimal = Convert.ToDecimal(values(parts(index) - 1).Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                            ' The format is "##,##0." followed by the text of
                            ' FormLauncher.MaxDecimals, so that text sets the fractional digits.
                            ' LogDirectory is used as a culture name for the group and decimal
                            ' symbols. For example, with MaxDecimals "00" and culture name en-US,
                            ' the value 1234.5 prints as 1,234.50.
                            result &= amount.ToString("##,##0." & FormLauncher.MaxDecimals, System.Globalization.CultureInfo.CreateSpecificCulture(ReportContext.PrintJobRunner.LogDirectory)) & vbTab
                        Else
                            ' The value is appended as its text, with no formatting.
                            result &= values(parts(index) - 1) & vbTab
                        End If
                    Else
                        ' A number beyond the list drops the whole line. The message is shown only
                        ' when showErrors is set, but an empty string is returned either way.
                        If showErrors Then XtraMessageBox.Show("Trường " & parts(index) & " vượt quá giới hạn của trường! Tiếp tục bổ sung trường thông tin " & ReportContext.PrintJobRunner.DocumentNumber & " ?", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return String.Empty
                    End If
                ElseIf parts(index).StartsWith(CallerVerifier.GetString2(-1144101247)) And parts(index).EndsWith(CallerVerifier.GetString2(-1144101247)) Then
                    ' Three characters is the shortest token that still has at least one character
                    ' left after Substring(1, Length - 2) strips the first and last characters.
                    If parts(index).Length < 3 Then
                        If showErrors Then XtraMessageBox.Show("Nội dung chuỗi " & parts(index) & " không hợp lệ! Tiếp tục bổ sung trường thông tin " & ReportContext.PrintJobRunner.DocumentNumber & " ?", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return String.Empty
                    Else
                        ' The inner text is copied as written, including any spaces kept inside
                        ' the markers.
                        result &= parts(index).Substring(1, parts(index).Length - 2) & vbTab
                    End If
                ElseIf parts(index).StartsWith(CallerVerifier.GetString2(-1144101247)) Or parts(index).EndsWith(CallerVerifier.GetString2(-1144101247)) Then
                    ' The literal lies between the first and last marker positions. Where the
                    ' number sits depends on whether the first marker is at index 0.
                    Dim firstQuote As Integer = parts(index).IndexOf(CallerVerifier.GetString2(-1144101247)), lastQuote As Integer = parts(index).LastIndexOf(CallerVerifier.GetString2(-1144101247))
                    ' When the marker starts the token, the field number is whatever follows the
                    ' last marker. Writing the marker as q, the token qTotal: q31 has markers at 0
                    ' and 8, giving the literal "Total: " and then field 31.
                    If firstQuote = 0 And lastQuote < parts(index).Length Then
                        ' Assigning the substring to an Integer converts it at run time. Text
                        ' after the last marker that is not a whole number throws, and the Catch
                        ' handles it.
                        Dim fieldNumber As Integer = parts(index).Substring(lastQuote + 1, parts(index).Length - lastQuote - 1)
                        ' Here the amount threshold is above 7, so field 8 is formatted in this
                        ' branch but printed raw in the bare-number branch.
                        If (IsNumeric(values(fieldNumber - 1)) And fieldNumber > 7) Then
                            Dim amount As Decimal = Convert.ToDecimal(values(fieldNumber - 1).Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                            result &= parts(index).Substring(firstQuote + 1, lastQuote - firstQuote - 1) & amount.ToString("##,##0." & FormLauncher.MaxDecimals, System.Globalization.CultureInfo.CreateSpecificCulture(ReportContext.PrintJobRunner.LogDirectory)) & vbTab
                        Else
                            result &= parts(index).Substring(firstQuote + 1, lastQuote - firstQuote - 1) & values(fieldNumber - 1) & vbTab
                        End If
                    Else
                        ' When the marker is not at index 0, the number is the text before the
                        ' first marker and the literal is appended after the value. Writing the
                        ' marker as q, the token 31q%q gives field 31 followed by "%".
                        Dim fieldNumber As Integer = parts(index).Substring(0, firstQuote)
                        If (IsNumeric(values(fieldNumber - 1)) And fieldNumber > 7) Then
                            Dim amount As Decimal = Convert.ToDecimal(values(fieldNumber - 1).Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                            result &= amount.ToString("##,##0." & FormLauncher.MaxDecimals, System.Globalization.CultureInfo.CreateSpecificCulture(ReportContext.PrintJobRunner.LogDirectory)) & parts(index).Substring(firstQuote + 1, lastQuote - firstQuote - 1) & vbTab
                        Else
                            result &= values(fieldNumber - 1) & parts(index).Substring(firstQuote + 1, lastQuote - firstQuote - 1) & vbTab
                        End If
                    End If

                End If
            Next
            ' Each token appended exactly one trailing tab, so cutting the last character leaves
            ' the fields joined by tabs.
            result = result.Substring(0, result.Length - 1)
            Return ReportContext.PrintJobRunner.ReportTitle & result & ReportContext.PrintJobRunner.CustomerName
        Catch ex As Exception
            ' Any exception (missing table or column, bad index, failed parse) becomes an alert
            ' lasting 10000 ms when showErrors is set, and an empty result is returned.
            If showErrors Then GridHelper.ShowTimedAlert("Loi khai bao truong thong tin tuy chon: " & ex.Message.ToString, 10000)
            Return String.Empty
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Returns True after the copy loop runs, even if some copies only raised an alert. Returns
    ''' False when the data set cannot be loaded or an exception escapes the inner handler.
    ''' </summary>
    Public Shared Function PrintOrPreviewReport(documentId As Integer, saveSchema As Boolean, showErrors As Boolean, showNotification As Boolean, preview As Boolean) As Boolean
        Try
            ' The wait form stays up through loading, printing and the optional schema save. The
            ' Finally block closes it on every exit, including the early Return False.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Dim reportData As DataSet = LoadDataSet(documentId, showErrors)
            If reportData IsNot Nothing Then
                ' The copy count is read late-bound from the first row, and the loop variable is
                ' Object. A count of 0 runs no pass, but the success alert is still raised. The
                ' loop variable is not used inside, so each pass prints the same content.
                For copyNumber As Object = 1 To reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144374702))
                    ' Each copy has its own handler, so a failing copy raises an alert and the
                    ' loop moves on to the next one.
                    Try
                        Dim report As XtraReport
                        Dim layoutName As String = CStr(reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144823004)))
                        If layoutName = String.Empty Then
                            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143977766)), 10000)
                        Else
                            ' The layout is loaded again on every pass, so each copy is a fresh
                            ' report object bound to the same data set.
                            report = GridHelper.LoadReportLayout(layoutName, False)
                            If report IsNot Nothing Then
                                ' DataSource and DataMember must both be set so the report's bands
                                ' iterate the report table rather than the first table of the data
                                ' set.
                                report.DataSource = reportData
                                report.DataMember = CallerVerifier.GetString2(-1143977743)
                                TranslationModule.TranslateReport(report)
                                ' Preview opens a viewer, while PrintDialog lets the user pick a
                                ' printer before printing.
                                If preview Then
                                    report.ShowPreview()
                                Else
                                    report.PrintDialog()
                                End If
                            Else
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143971835)) & layoutName, 10000)
                            End If
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    End Try
                Next
                ' Two files are written in the startup folder, each named "H" plus a first-row
                ' value. The .xsd file is written by AppHelper.SaveDataSetAsXml, and the .inv file
                ' by DataSet.WriteXmlSchema, which writes only the schema.
                If saveSchema Then
                    AppHelper.SaveDataSetAsXml(reportData, AppHelper.CombinePathSegments(Application.StartupPath, "H" & reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144106731)) & ".xsd"), False)
                    reportData.WriteXmlSchema(AppHelper.CombinePathSegments(Application.StartupPath, "H" & reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144106731)) & ".inv"))
                End If
                If showNotification Then
                    ' The success alert appends a first-row value and the copy count to a
                    ' translated prefix.
                    GridHelper.ShowAlert(AppHost.AppHost.AppHost(), CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144743340)), TranslationModule.Translate(CallerVerifier.GetString2(-1143977949)) & reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1144108132) & reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144374702)) & ".", ImageResources.LoadBitmap047())
                End If
            Else
                ' A load that yields Nothing raises a failure alert showing only the document id,
                ' then returns False.
                If showNotification Then GridHelper.ShowAlert(AppHost.AppHost.AppHost(), CInt(FormLauncher.MaxTextLength), 2, TranslationModule.Translate(CallerVerifier.GetString2(-1143971546)), TranslationModule.Translate(CallerVerifier.GetString2(-1143977949)) & documentId, ImageResources.LoadBitmap040())
                Return False
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showErrors Then XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
        ' A completed run returns True; failures return False above.
        Return True
    End Function

    ''' <summary>
    ''' Does the same job as PrintOrPreviewReport, but without a wait form and without saving a
    ''' schema. The data set comes from LoadFormDataSetAsync instead of LoadDataSet.
    ''' </summary>
    Public Shared Async Function PrintReportCopiesAsync(owner As XtraForm, documentId As Integer, showErrors As Boolean, showNotification As Boolean, preview As Boolean, confirmed As Boolean) As Task(Of Boolean)
        Try
            ' The task returned by LoadFormDataSetAsync has already completed, so this Await
            ' continues at once on the caller's thread, and loading blocks the same way as in the
            ' synchronous version.
            Dim reportData As DataSet = Await LoadFormDataSetAsync(owner, documentId, showErrors)
            If reportData IsNot Nothing Then
                ' Same late-bound copy loop as the synchronous version. Each copy reloads the
                ' layout and has its own error handler.
                For copyNumber As Object = 1 To reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144374702))
                    Try
                        Dim report As XtraReport
                        Dim layoutName As String = CStr(reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144823004)))
                        If layoutName = String.Empty Then
                            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143977766)), 10000)
                        Else
                            report = GridHelper.LoadReportLayout(layoutName, False)
                            If report IsNot Nothing Then
                                report.DataSource = reportData
                                report.DataMember = CallerVerifier.GetString2(-1143977743)
                                TranslationModule.TranslateReport(report)
                                If preview Then
                                    report.ShowPreview()
                                Else
                                    report.PrintDialog()
                                End If
                            Else
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143971835)) & layoutName, 10000)
                            End If
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    End Try
                Next
                ' The success alert is raised even when the copy count was 0.
                If showNotification Then GridHelper.ShowAlert(AppHost.AppHost.AppHost(), CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144743340)), TranslationModule.Translate(CallerVerifier.GetString2(-1143977949)) & reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1144108132) & reportData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0)(CallerVerifier.GetString2(-1144374702)) & ".", ImageResources.LoadBitmap047())
            Else
                If showNotification Then GridHelper.ShowAlert(AppHost.AppHost.AppHost(), CInt(FormLauncher.MaxTextLength), 2, TranslationModule.Translate(CallerVerifier.GetString2(-1143971546)), TranslationModule.Translate(CallerVerifier.GetString2(-1143977949)) & documentId, ImageResources.LoadBitmap040())
                Return False
            End If
        Catch ex As Exception
            ' There is no wait form to close on this path; only the optional message box is shown.
            If showErrors Then XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        Finally
        End Try
        ' As in the synchronous version, a completed run returns True.
        Return True
    End Function

    ''' <summary>
    ''' Passes a positive id to ViewOnTable with a fixed set of flags, zero amounts, empty strings
    ''' and Nothing. Ids of 0 or below do nothing, and errors become a timed alert instead of
    ''' propagating.
    ''' </summary>
    Private Shared Sub RefreshGridAfterSave(owner As XtraForm, documentId As Integer, showErrors As Boolean)
        Try
            If documentId > 0 Then
                ReportContext.PrintJobRunner.ViewOnTable(owner, documentId, showErrors, False, True, Decimal.Zero, Decimal.Zero, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143977960) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same positive-id guard and alert handling as RefreshGridAfterSave, but calls
    ''' OrderViewOnTable on ReportContext.PrintState.
    ''' </summary>
    Private Shared Sub RunSecondaryRefresh(owner As XtraForm, documentId As Integer, showErrors As Boolean)
        Try
            If documentId > 0 Then
                ReportContext.PrintState.OrderViewOnTable(owner, documentId, showErrors, True, True, True, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143977960) & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

#Region "GetLinkImage"

    ''' <summary>
    ''' The name is built from first-row values of one table: a fixed prefix, a formatted value, a
    ''' value with one substring removed, a value padded on the right to 20 characters with
    ''' underscores, a value padded on the left to 16 characters with zeros, then the suffix. The
    ''' result is joined to folder with a fixed extension. Any exception returns an empty string.
    ''' </summary>
    Private Shared Function BuildFileName(dataSet As DataSet, folder As String, suffix As Byte) As String
        Try
            Dim fileName As String
            fileName = CallerVerifier.GetString2(-1143971620)
            ' VB's Format applies the pattern to the raw cell value. A DBNull cell formats
            ' differently from a typed value.
            fileName &= Format(dataSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143977964)), CallerVerifier.GetString2(-1144001026))
            fileName &= dataSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143977527)).ToString.Replace(CallerVerifier.GetString2(-1144069676), String.Empty) & CallerVerifier.GetString2(-1144076964)
            ' PadRight only lengthens the text. A value shorter than 20 characters is filled with
            ' underscores, but a longer one is kept whole, so this part is not fixed width.
            fileName &= dataSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143977508)).ToString.PadRight(20, "_"c)
            ' A value of 123 becomes 0000000000000123. The suffix byte prints in decimal, so 3
            ' gives "3".
            fileName &= dataSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144816968)).ToString.PadLeft(16, "0"c) & CallerVerifier.GetString2(-1144076964) & suffix.ToString
            fileName = AppHelper.CombinePathSegments(folder, fileName & CallerVerifier.GetString2(-1144006067))
            Return fileName
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Joins fixed segments with qualified names from DataAccess.BuildQualifiedPath, each built
    ''' with the same second argument, and inserts reportId near the end. The text is stored in
    ''' AppHelper.LastReportPath before being returned, so the shared value always holds the most
    ''' recent build.
    ''' </summary>
    Private Shared Function BuildDatabaseConnectionString(reportId As Integer) As String
        AppHelper.LastReportPath = CallerVerifier.GetString2(-1143977537) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143976085), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143976077) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143976104), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143976160) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143976179), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143976171) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975695), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143975719) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975770), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143975794) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975829), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143975821) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143975841), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143975897) & reportId.ToString & CallerVerifier.GetString2(-1144100262)
        Return AppHelper.LastReportPath
    End Function

#End Region

#Region "Select"

    ''' <summary>
    ''' The queries of the record's tables. Their SQL is not in the source: each is empty, so a load
    ''' stops at its first fill and reports that the record could not be loaded.
    ''' </summary>
    Private Shared Function WrapIndexLabel(recordId As Integer) As String
        Return String.Empty
    End Function

    Private Shared Function BuildSummaryTable(orderId As Integer, recordId As Integer) As String
        Return String.Empty
    End Function

    Private Shared Function BuildSignedLink(recordId As Integer) As String
        Return String.Empty
    End Function

    Private Shared Function BuildSignedFooter(recordId As Integer) As String
        Return String.Empty
    End Function

    Private Shared Function BuildSignedHeader(recordId As Integer) As String
        Return String.Empty
    End Function

    Private Shared Function BuildSignedRequest(partyId As Object, addressId As Object) As String
        Return String.Empty
    End Function

    Private Shared Function BuildDetailReport(detailId As Object) As String
        Return String.Empty
    End Function

    Private Shared Function BuildFrame(detailId As Object) As String
        Return String.Empty
    End Function

    ''' <summary>The record's data set (LoadDataSet) for the callers that await it.</summary>
    Private Shared Function LoadFormDataSetAsync(owner As XtraForm, documentId As Integer, showErrors As Boolean) As Task(Of DataSet)
        ' Task.FromResult receives a data set that LoadDataSet has already finished loading on the
        ' caller's thread, so the returned task is complete and awaiting it never yields.
        Return Task.FromResult(LoadDataSet(documentId, showErrors))
    End Function


#Region "Select"


#End Region

#End Region

#Region "Reset Data Row"
    ''' <summary>
    ''' Clears one of two column sets in a single edit and then commits. Mode 2 clears one list of
    ''' 33 columns, and every other mode value clears a different list of 33. Clearing means setting
    ''' the value to DBNull.Value.
    ''' </summary>
    Private Shared Sub ResetRowValues(ByRef row As DataRow, mode As Integer)
        Try
            If mode = 2 Then
                ' BeginEdit defers column-change validation until EndEdit, so the columns change
                ' as one edit.
                row.BeginEdit()
                row(CallerVerifier.GetString2(-1143975425)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975464)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975503)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975570)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975601)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975648)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975651)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975170)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975209)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975284)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975315)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975354)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975373)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975396)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974923)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975006)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975037)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975068)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975087)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143975118)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974677)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974720)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974751)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974758)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974793)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974832)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974903)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974426)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974459)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974468)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143967340)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143967429)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143966992)) = DBNull.Value
                row.EndEdit()
                ' AcceptChanges marks the row Unchanged, so the cleared values count as the row's
                ' original state and a later adapter update does not write them as edits.
                row.AcceptChanges()
            Else
                ' Any mode other than 2, including 0 and negative values, takes this branch.
                row.BeginEdit()
                row(CallerVerifier.GetString2(-1143974545)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974584)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974623)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974626)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974145)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974192)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974259)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974290)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974329)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974340)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974371)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973898)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973981)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974004)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974043)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974062)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974093)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143974124)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973695)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973726)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973733)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973776)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973807)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973878)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973401)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973440)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973447)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973482)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973515)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143973588)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143968087)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143968203)) = DBNull.Value
                row(CallerVerifier.GetString2(-1143967867)) = DBNull.Value
                row.EndEdit()
                row.AcceptChanges()
            End If
        Catch ex As Exception
            ' Any exception, such as a column missing from the row's table, skips EndEdit and
            ' AcceptChanges and is shown as an alert lasting 10000 ms instead of being rethrown.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143973601) & ex.Message.ToString, 10000)
        End Try
    End Sub


#End Region

End Class
