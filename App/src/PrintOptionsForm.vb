' A fixed-asset increase/decrease report form that builds a stored-procedure call from the period,
' date and grouping controls, then shows the result as a report preview or in a grid window. On
' load it fills defaults: the period selector's Tag and caption, and the start and end values from
' the period queries. The shared DataAccess.ControlTypeName is overwritten in sequence, so each
' value must be consumed before the next assignment. PageSelectorButton.TabIndex acts as a mode
' flag: 0 leaves @PeriodGroup out of every query, and any other value adds the button's Tag as the
' group.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class PrintOptionsForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Khai báo"
    Private _argument As String
    Private _number As Integer
#End Region

    ''' <summary>
    ''' The optional argument defaults to an empty string and is only stored in _argument.
    ''' </summary>
    Public Sub New(Optional ByVal argument As String = "")
        ' Điều này gọi phương  thức Designer là cần thiết.
        InitializeComponent()
        ' Thêm bất kỳ mã khởi tạo nào sau InitializeComponent().
        Me._argument = argument

    End Sub

    ''' <summary>
    ''' Finally translates the form's captions even when loading throws.
    ''' </summary>
    Private Sub frmKhaiGiamTSCD_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            frmKhaiGiamTSCD_Load()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Also re-run by ConfirmButton, which resets every control to these defaults.
    ''' </summary>
    Private Sub frmKhaiGiamTSCD_Load()
        Try
            PrimaryCombo.EditValue = TranslationModule.Translate("Nhóm tài sản")
            SecondaryCombo.EditValue = String.Empty
            ' ControlTypeName is shared state: it is set here for the caption lookup, then
            ' replaced on the next line before the scalar call reads it.
            DataAccess.ControlTypeName = "ReportCaptionGiamTSCDTT200"
            PageSelectorButton.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "ShortNameC", False)
            DataAccess.ControlTypeName = "FORMREPORT"
            PageSelectorButton.Text = String.Format("{0}: {1}", TranslationModule.Translate("Chứng từ Mẫu số"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' TabIndex 0 marks "no period group", so GetStartPeriodQuery and GetEndPeriodQuery
            ' below build their calls without @PeriodGroup.
            PageSelectorButton.TabIndex = 0
            StartDateEdit.EditValue = DataAccess2.ExecuteScalarDecimal(GetStartPeriodQuery())
            EndDateEdit.EditValue = DataAccess2.ExecuteScalarDecimal(GetEndPeriodQuery())

            ' The same condition in CheckButton decides between loading a layout file and using
            ' DataReport, so the file group is hidden whenever that path cannot be used.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "FAST" Then
                FilePathEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Reports")
            Else
                FileGroup.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CheckButton(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        Try
            ' Permission 129 is checked first; on refusal any splash form is closed, a message is
            ' shown and the form closes without running the report.
            If MainMenuHelper.IsFeatureAllowed(129, "frmKhaiGiamTSCD") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bạn không được quyền truy cập chức năng có mã số [") & 129 & "]" & ControlChars.CrLf & AppHelper.AppInfo, TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
                Exit Sub
            End If
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "FAST" Then
                XtraMessageBox.Show(TranslationModule.Translate("Chức năng này chỉ cho phép trên Champion"), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' An empty Tag with TabIndex 1 cannot produce a valid @PeriodGroup, so the report is
            ' refused; the Finally block still restores the cursor.
            If PageSelectorButton.Tag.ToString.Length = 0 And PageSelectorButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Báo cáo chứng từ cuối tháng không hỗ trợ chức năng này"), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim dttngm As New DataTable
            dttngm = DataAccess2.FillDataTable(GetReportQuery(), "CheckButton")
            Dim dstngm As DataSet
            dstngm = New DataSet
            ' Copy gives the DataSet tables it owns, since a DataTable can belong to only one
            ' DataSet. Table 0 is the report data and table 1 holds the "ReportText" settings
            ' summary.
            dstngm.Tables.Add(dttngm.Copy)
            dstngm.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "ReportText").Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "FAST" Then
                Dim rptngm As DevExpress.XtraReports.UI.XtraReport
                ' If no layout can be loaded this returns Nothing and no preview opens, without
                ' any message.
                rptngm = GridHelper.LoadReportLayout(FilePathEdit.Text, False)
                If rptngm IsNot Nothing Then
                    rptngm.DataSource = dstngm
                    rptngm.DataMember = dstngm.Tables(0).TableName
                    TranslationModule.TranslateReport(rptngm)
                    rptngm.ShowPreview()
                End If
            Else
                Dim rptngm As New DataReport
                rptngm.DataSource = dstngm
                rptngm.DataMember = dstngm.Tables(0).TableName
                TranslationModule.TranslateReport(rptngm)
                rptngm.ShowPreview()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

#Region "Thống kê"
    Private Function GetReportQuery() As String
        Dim where As String = String.Empty
        ' When DateRangeCheck is checked, @Where is sent empty; otherwise rows are limited to the
        ' month of @DateTo.
        If DateRangeCheck.Checked = False Then
            If DataAccess.IsDirty = True Then
                where = "MONTH(NGAY)=MONTH(@DateTo)"
            Else
                where = "MONTH(NGAY)=MONTH(@DateTo)"
            End If
        End If

        If DataAccess.IsDirty = True Then
            Return "Exec PM_BangKeTinhHinhTL200TT200 " _
                & IIf(PageSelectorButton.TabIndex = 0, String.Empty, "@PeriodGroup='" & PageSelectorButton.Tag & "',") _
                & " " & "@DateFrom='" & AppHelper.NormalizeDecimalPoint(CStr(StartDateEdit.EditValue)) _
                & "',@DateTo='" & AppHelper.NormalizeDecimalPoint(CStr(EndDateEdit.EditValue)) _
                & "',@Where='" & where & "'" _
                & GetGroupFilter()
        Else
            Return "Exec PM_BangKeTinhHinhTL200TT200 " _
                & IIf(PageSelectorButton.TabIndex = 0, String.Empty, "@PeriodGroup='" & PageSelectorButton.Tag & "',") _
                & "@DateFrom='" & AppHelper.NormalizeDecimalPoint(CStr(StartDateEdit.EditValue)) _
                & "',@DateTo='" & AppHelper.NormalizeDecimalPoint(CStr(EndDateEdit.EditValue)) _
                & "',@Where='" & where & "'" _
                & GetGroupFilter()
        End If
    End Function

    Private Function GetEndPeriodQuery() As String
        If DataAccess.IsDirty = True Then
            Return "Exec PM_GetEndPeriod " & IIf(PageSelectorButton.TabIndex = 0, String.Empty, "@PeriodGroup=" & PageSelectorButton.Tag & "*,") & "@Local=1"
        Else
            Return "Exec PM_GetEndPeriod " & IIf(PageSelectorButton.TabIndex = 0, String.Empty, "@PeriodGroup=" & PageSelectorButton.Tag & "*,") & "@Local=0"
        End If
    End Function

    Private Function GetStartPeriodQuery() As String
        If DataAccess.IsDirty = True Then
            Return "Exec PM_GetStartPeriod " & IIf(PageSelectorButton.TabIndex = 0, String.Empty, "@PeriodGroup=" & PageSelectorButton.Tag & "*,") & "@Local=1"
        Else
            Return "Exec PM_GetStartPeriod " & IIf(PageSelectorButton.TabIndex = 0, String.Empty, "@PeriodGroup=" & PageSelectorButton.Tag & "*,") & "@Local=0"
        End If
    End Function

    Private Function GetGroupFilter() As String
        Try
            Dim primary As String = String.Empty
            Dim secondary As String = String.Empty
            primary = CheckStatus(PrimaryCombo)
            secondary = CheckStatus(SecondaryCombo)
            ' A secondary grouping without a primary one shows a message, and the report then runs
            ' with no grouping arguments at all.
            If secondary.Length > 0 And primary.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Chưa chọn phân nhóm cấp 1"), TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return String.Empty
            End If
            Dim result As String
            If primary.Length > 0 Then
                result = ",@GroupBy='" & primary & IIf(PrimaryCheck.Checked, "',@SameLevel=1", "',@SameLevel=0")
            Else
                Return String.Empty
            End If
            If secondary.Length > 0 Then result += "ShortNameC" & secondary & IIf(SecondaryCheck.Checked, "',@SameLevel=1", "',@SameLevel=0")
            Return result
        Catch
            Return String.Empty
        End Try
    End Function
#End Region

    Private Sub SimpleButtonExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If PageSelectorButton.Tag.ToString.Length = 0 And PageSelectorButton.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate("Báo cáo chứng từ cuối tháng không hỗ trợ chức năng này"), MsgBoxStyle.Critical, "THÔNG BÁO")
                Exit Sub
            End If
            ' ControlTypeName now carries the full report query, which is passed to GridForm8
            ' below.
            DataAccess.ControlTypeName = GetReportQuery()
            Dim EOR As New List(Of String)
            EOR.Add("KHAI TĂNG - GIẢM TÀI SẢN CỐ ĐỊNH")
            ' A new grid window is created only when ActivateOwnedForm returns False; owning it
            ' ties its lifetime to this form.
            If FormLauncher.ActivateOwnedForm(Me, "frmGetRange") = False Then
                Dim frmExcel = New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Bảng kê khai tăng giảm tài sản (CCDC) (TT200)"), 1024, 728, _
                                             String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, EOR, Nothing, Nothing)
                Me.AddOwnedForm(frmExcel)
                frmExcel.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("THÔNG BÁO"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub PrimaryCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PrimaryCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(PrimaryCheck)
    End Sub

    Private Sub SecondaryCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondaryCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondaryCheck)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmButton.Click
        frmKhaiGiamTSCD_Load()
    End Sub

    ''' <summary>
    ''' Compares the combo value with translated captions, so the match works in any interface
    ''' language. Both branches return a GroupTypeAR90 filter, 0 or 1, and any other value gives an
    ''' empty string, which counts as "not selected".
    ''' </summary>
    Private Function CheckStatus(ByVal cbo As DevExpress.XtraEditors.ComboBoxEdit) As String
        If DataAccess.IsDirty = True Then
            Select Case cbo.EditValue
                Case TranslationModule.Translate("Loại tài sản") : Return " AND GROUPCD_NV.GroupTypeAR90=0 "
                Case TranslationModule.Translate("Nhóm tài sản") : Return " AND GROUPCD_NV.GroupTypeAR90=1 "
                Case Else : Return String.Empty
            End Select
        Else
            Select Case cbo.EditValue
                Case TranslationModule.Translate("Loại tài sản") : Return " AND GROUPCD_NV.GroupTypeAR90=0 "
                Case TranslationModule.Translate("Nhóm tài sản") : Return " AND GROUPCD_NV.GroupTypeAR90=1 "
                Case Else : Return String.Empty
            End Select
        End If
    End Function

    Private Sub PageSelectorButton_Click(sender As Object, e As EventArgs) Handles PageSelectorButton.Click
        ' The button itself is passed to the selector, and the dialog is modal, so the selection
        ' is finished before control returns.
        Dim frmCTM As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PageSelectorButton, TranslationModule.Translate("Chứng từ Mẫu số"))
        Me.AddOwnedForm(frmCTM)
        frmCTM.ShowDialog()
    End Sub

    Private Sub FileBrowseButton_Click(sender As Object, e As EventArgs) Handles FileBrowseButton.Click
        ' The browse result replaces the path that CheckButton later loads as the report layout.
        FilePathEdit.Text = AppHelper.BrowseForFilteredFile("Mẫu báo cáo", FilePathEdit.Text, False, "Chọn tệp mẫu", String.Empty)
    End Sub

End Class
