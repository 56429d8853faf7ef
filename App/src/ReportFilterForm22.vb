' Lets the user pick a date range, region and department selections and up to three sort levels,
' then either previews a report, passes a text description of the filter to
' FormLauncher.ShowLicensedReport, or opens a chart link form. Load checks the module permission
' and licence conditions, fills the dates from the caller's DateEdits or from database queries,
' and binds the two checked lists. The query builders and the mail handler each rebuild the shared
' gnlKetKomp list from the current control values. They also read SettingsButton's Tag and
' TabIndex as the chosen-document state. Compact mode is fixed in the constructor and applied
' after Load finishes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportFilterForm22
    Dim sourceName As String
    ''' <summary>
    ''' When set, Load copies this editor's value into StartDateEdit instead of querying the
    ''' database; endDateSource does the same for EndDateEdit.
    ''' </summary>
    Dim startDateSource As DateEdit
    Dim endDateSource As DateEdit
    ''' <summary>
    ''' Scratch list shared by MailButton_Click and all four query builders. Each one clears it and
    ''' refills it from RegionList, DepartmentList and IncludeAllCheck, so its contents only reflect
    ''' the most recent call.
    ''' </summary>
    Dim gnlKetKomp As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Read only by ApplyCompactLayout; it cannot change after construction.
    ''' </summary>
    Private compactMode As Boolean

    ''' <summary>
    ''' Every argument is optional. With no arguments, both dates are computed from the database at
    ''' Load and the full layout is shown.
    ''' </summary>
    Sub New(Optional source As String = "",
            Optional startDate As DateEdit = Nothing,
            Optional endDate As DateEdit = Nothing,
            Optional compact As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        sourceName = source
        startDateSource = startDate
        endDateSource = endDate
        compactMode = compact
    End Sub

#Region " Sub Procedure & Function "

    ''' <summary>
    ''' Runs three scalar queries and keeps the latest non-null date among them and the starting
    ''' value. It then writes that date to EndDateEdit, with a different back colour when no query
    ''' result replaced the starting value.
    ''' </summary>
    Public Sub ApplyLatestEndDate()
        Try
            Dim latestDate As Object = CDate("")
            ' The shared DataAccess.ControlTypeName is set first and then passed to
            ' ExecuteScalarObject, so each query must be assigned immediately before its call.
            DataAccess.ControlTypeName = ""
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A DBNull result is skipped, so a query with no rows does not affect the chosen date.
            ' The comparison is late-bound because both sides are Object.
            If value IsNot DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > latestDate Then latestDate = value
            End If
            If latestDate = CDate("") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            EndDateEdit.EditValue = latestDate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ApplyLatestEndDate. It keeps the earliest non-null date from three scalar queries
    ''' and writes it to StartDateEdit, also recolouring the editor.
    ''' </summary>
    Public Sub ApplyEarliestStartDate()
        Try
            Dim earliestDate As Object = CDate("")
            DataAccess.ControlTypeName = ""
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                ' The comparison is reversed here (less than), so a query result only replaces the
                ' current value when it is earlier.
                If value < earliestDate Then earliestDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < earliestDate Then earliestDate = value
            End If
            DataAccess.ControlTypeName = ""
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < earliestDate Then earliestDate = value
            End If
            If earliestDate = CDate("") Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = earliestDate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Setup order matters. The permission and licence checks come first, then dates, sort defaults
    ''' and the list bindings. Finally translates the form and applies the compact layout, even when
    ''' an exception occurred.
    ''' </summary>
    Private Sub ReportFilterForm22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'cek izin modul
            If MainMenuHelper.IsFeatureAllowed(172, "Grafik") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Modul ID:") & 172 & " " & AppHelper.AppInfo, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The second condition combines MainMenuHelper.SentinelValue with the text in
            ' FormLauncher.CodeChars(7). Both must hold for the message and Close to run.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "TIDAK" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Untuk kode lisensi ini modul Grafik belum dapat digunakan"),
                                                           TranslationModule.Translate("Perhatian"),
                                                           MessageBoxButtons.OK,
                                                           MessageBoxIcon.Error)
                Me.Close()
            End If

            MainMenuHelper.GetEditionName()
            ' Caller-supplied editors take priority. Only a missing editor triggers the database
            ' lookup for that end of the range.
            If startDateSource IsNot Nothing Then
                StartDateEdit.EditValue = startDateSource.EditValue
            Else
                Call ApplyEarliestStartDate()
            End If
            If endDateSource IsNot Nothing Then
                EndDateEdit.EditValue = endDateSource.EditValue
            Else
                Call ApplyLatestEndDate()
            End If
            IncludeAllCheck.Checked = True
            ' The default first sort level is the translated "Nama" label. GetOrderColumn compares
            ' against the same translated text, so the two must stay in step.
            FirstFilterCombo.EditValue = TranslationModule.Translate("Nama")
            SecondFilterCombo.EditValue = String.Empty : ThirdFilterCombo.EditValue = String.Empty
            DataAccess.ControlTypeName = "" & DataAccess.ConfigFileName
            SettingsButton.Text = String.Format("{0}{1}", TranslationModule.Translate("Cetak Laporan"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' SettingsButton's Tag and TabIndex start at empty and 0. With TabIndex 0, the
            ' builders and the mail text leave out the document clause. Preview and mail are
            ' blocked only when TabIndex is 1 and Tag is empty.
            SettingsButton.Tag = String.Empty
            SettingsButton.TabIndex = 0
            ' The Tag doubles as the query text that BindCheckedComboBoxToQuery uses to fill the
            ' list. CheckAll then selects every item, so the default filter is all units.
            RegionList.Tag = "" & DataAccess.BuildQuotedValue("00001") & ""
            GridHelper.BindCheckedComboBoxToQuery(RegionList, RegionList.Tag, "Semua Org Unit", "Org Unit")
            RegionList.CheckAll()
            DepartmentList.Tag = "" & DataAccess.BuildQuotedValue("00003") & ""
            GridHelper.BindCheckedComboBoxToQuery(DepartmentList, DepartmentList.Tag, "Semua Org Unit", "Org Unit")
            DepartmentList.CheckAll()
            ' The same licence test recurs in PreviewButton_Click, where it decides between the
            ' layout file in PathEdit and the built-in report.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "TIDAK" Then
                PathEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "LogoPath")
            Else
                PathGroup.Visible = False
            End If
        Catch ex As Exception
            ' Errors are shown in a timed alert (10000 passed as the duration argument) instead of
            ' a modal box, and the Finally block still runs.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ' Runs after all of the above, so its visibility settings override any made earlier in
            ' Load, including the PathGroup choice.
            ApplyCompactLayout()
        End Try
    End Sub

    ''' <summary>
    ''' In compact mode only NoticeButton stays usable and the form shrinks to 303 pixels high.
    ''' Otherwise the filter, path, preview and mail controls are shown and the height is left
    ''' alone.
    ''' </summary>
    Private Sub ApplyCompactLayout()
        Try
            NoticeButton.Visible = compactMode
            FilterGroup.Visible = Not compactMode
            PathGroup.Visible = Not compactMode
            PreviewButton.Visible = Not compactMode
            MailButton.Visible = Not compactMode
            If compactMode Then Me.Height = 303
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PreviewButton_Click(sender As System.Object, e As System.EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Finally still restores the arrow cursor when Exit Sub leaves here.
            If SettingsButton.Tag.ToString.Length = 0 And SettingsButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tentukan laporan dahulu."), TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            'SET LAYUT
            Dim customReport As XtraReport
            Dim dst As DataSet
            Dim xrptTable As DataTable = New DataTable
            ' BuildReportQuery may show its own message box and drop the ORDER BY part if the sort
            ' levels are filled out of order. The query still runs in that case.
            xrptTable = DataAccess2.FillDataTable(BuildReportQuery(), "Lap_{0}")
            dst = New DataSet
            ' Copy gives a table that is not tied to any other DataSet, since a DataTable can
            ' belong to only one. Table 0 is the report data and becomes the DataMember below.
            dst.Tables.Add(xrptTable.Copy)
            dst.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Struktur").Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "TIDAK" Then
                customReport = GridHelper.LoadReportLayout(PathEdit.Text, False)
                ' When no layout is returned from PathEdit.Text, nothing is previewed and no
                ' message is shown.
                If customReport IsNot Nothing Then
                    ' The layout must define PeriodeStart and PeriodeEnd. Otherwise this throws,
                    ' and the Catch shows the error.
                    customReport.Parameters("PeriodeStart").Value = StartDateEdit.EditValue
                    customReport.Parameters("PeriodeEnd").Value = EndDateEdit.EditValue
                    customReport.DataSource = dst
                    customReport.DataMember = dst.Tables(0).TableName
                    TranslationModule.TranslateReport(customReport)
                    customReport.ShowPreview()
                End If
            Else
                ' The built-in report takes the same two period parameters and the same data set
                ' as a custom layout.
                Dim rpt As SalesSummaryReport = New SalesSummaryReport
                rpt.Parameters("PeriodeStart").Value = StartDateEdit.EditValue
                rpt.Parameters("PeriodeEnd").Value = EndDateEdit.EditValue
                rpt.DataSource = dst
                rpt.DataMember = dst.Tables(0).TableName
                TranslationModule.TranslateReport(rpt)
                rpt.ShowPreview()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub MailButton_Click(sender As System.Object, e As System.EventArgs) Handles MailButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If SettingsButton.Tag.ToString.Length = 0 And SettingsButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tentukan laporan dahulu."), TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The filter description is built the same way as in the query builders: region value,
            ' department value, then "Tanggal" when IncludeAllCheck is ticked. JoinNonBlank drops
            ' empty entries before quoting.
            gnlKetKomp.Clear()
            gnlKetKomp.Add(RegionList.EditValue)
            gnlKetKomp.Add(DepartmentList.EditValue)
            If IncludeAllCheck.Checked Then gnlKetKomp.Add("Tanggal")
            FormLauncher.ShowLicensedReport(Me, "Semua data Rencana Kerja untuk komponen filter:" & vbCrLf & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(gnlKetKomp)) &
                                            " antara" & vbCrLf & AppHelper.FormatQuotedDate(StartDateEdit.Text) &
                                            " sampai" & vbCrLf & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "." &
                                            IIf(SettingsButton.TabIndex = 0,
                                                String.Empty,
                                                vbCrLf & "Untuk dokumen " & SettingsButton.Tag & "."),
                                            "Filter Karyawan", String.Empty)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Picks one of two query layouts from DataAccess.IsDirty. The filter list, the quoted dates
    ''' and the optional document clause are appended the same way in both, and the sort clause
    ''' comes last.
    ''' </summary>
    Private Function BuildReportQuery() As String
        If DataAccess.IsDirty Then Return BuildReportQueryAlt()
        gnlKetKomp.Clear()
        gnlKetKomp.Add(RegionList.EditValue)
        gnlKetKomp.Add(DepartmentList.EditValue)
        If IncludeAllCheck.Checked Then gnlKetKomp.Add("Tanggal")
        Return "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(gnlKetKomp)) & "" &
               AppHelper.FormatQuotedDate(StartDateEdit.Text) & "" & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "." &
               IIf(SettingsButton.TabIndex = 0,
                   String.Empty,
                   "" & SettingsButton.Tag & ".") & "" & BuildOrderClause()
    End Function

    ''' <summary>
    ''' Same shape as BuildReportQuery, but with seven EditionName segments before the filter list
    ''' instead of five.
    ''' </summary>
    Private Function BuildReportQueryAlt() As String
        gnlKetKomp.Clear()
        gnlKetKomp.Add(RegionList.EditValue)
        gnlKetKomp.Add(DepartmentList.EditValue)
        If IncludeAllCheck.Checked Then gnlKetKomp.Add("Tanggal")
        Return "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               MainMenuHelper.EditionName & "" &
               AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(gnlKetKomp)) & "" &
               AppHelper.FormatQuotedDate(StartDateEdit.Text) & "" & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "." &
               IIf(SettingsButton.TabIndex = 0,
                   String.Empty,
                   "" & SettingsButton.Tag & ".") & "" & BuildOrderClause()
    End Function

    ''' <summary>
    ''' Same text as BuildReportQuery but without the sort clause. It never calls BuildOrderClause,
    ''' so it cannot raise the sort-order message.
    ''' </summary>
    Private Function BuildChartQuery() As String
        If DataAccess.IsDirty Then Return BuildChartQueryAlt()
        gnlKetKomp.Clear()
        gnlKetKomp.Add(RegionList.EditValue)
        gnlKetKomp.Add(DepartmentList.EditValue)
        If IncludeAllCheck.Checked Then gnlKetKomp.Add("Tanggal")
        Return "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(gnlKetKomp)) & "" &
               AppHelper.FormatQuotedDate(StartDateEdit.Text) & "" & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "." &
               IIf(SettingsButton.TabIndex = 0,
                   String.Empty,
                   "" & SettingsButton.Tag & ".") & "" & "" & ""
    End Function

    ''' <summary>
    ''' Chart counterpart of BuildReportQueryAlt, chosen when DataAccess.IsDirty is true, again with
    ''' no sort clause.
    ''' </summary>
    Private Function BuildChartQueryAlt() As String
        gnlKetKomp.Clear()
        gnlKetKomp.Add(RegionList.EditValue)
        gnlKetKomp.Add(DepartmentList.EditValue)
        If IncludeAllCheck.Checked Then gnlKetKomp.Add("Tanggal")
        Return "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" &
               MainMenuHelper.EditionName & "" &
               AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(gnlKetKomp)) & "" &
               AppHelper.FormatQuotedDate(StartDateEdit.Text) & "" & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "." &
               IIf(SettingsButton.TabIndex = 0,
                   String.Empty,
                   "" & SettingsButton.Tag & ".") & "" & "" & ""
    End Function

    ''' <summary>
    ''' Turns the three sort combos into an ORDER BY fragment. Levels must be filled from the first
    ''' onward. For example, with only the first combo on "Nama", the result is "ORDER BY P.Nama".
    ''' </summary>
    Private Function BuildOrderClause() As String
        Try
            Dim firstColumn, secondColumn, thirdColumn, orderText As String
            firstColumn = String.Empty : secondColumn = String.Empty : thirdColumn = String.Empty
            firstColumn = GetOrderColumn(FirstFilterCombo)
            secondColumn = GetOrderColumn(SecondFilterCombo) : thirdColumn = GetOrderColumn(ThirdFilterCombo)
            ' A second or third level without a first is rejected with a message and an empty
            ' result. For example, if only the third combo is set, no ORDER BY is produced at all.
            If (secondColumn.Length > 0 Or thirdColumn.Length > 0) And firstColumn.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Urutan keI harus diisi."), TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return String.Empty
            End If

            ' A third level also needs the second level, so the levels must be filled in order.
            If thirdColumn.Length > 0 And secondColumn.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Urutan keI harus diisi."), TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return String.Empty
            End If

            ' With no first level, no sort is applied, and the second and third combos are
            ' ignored.
            If firstColumn.Length > 0 Then
                orderText = "ORDER BY P." & firstColumn & IIf(FirstFilterCheck.Checked, "", "")
            Else
                Return String.Empty
            End If

            If secondColumn.Length > 0 Then
                orderText += "V." & secondColumn & IIf(SecondFilterCheck.Checked, "", "")
            End If

            If thirdColumn.Length > 0 Then
                orderText += "V." & thirdColumn & IIf(ThirdFilterCheck.Checked, "", "")
            End If

            Return orderText
        Catch
            ' Any exception yields an empty string, so the caller's query simply loses its sort
            ' clause.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps the translated label shown in the combo back to a fixed column name. Because each case
    ''' is compared with Translate output, it keeps working whatever language the form is shown in.
    ''' Any unmatched value, including empty, means no column for that level.
    ''' </summary>
    Private Function GetOrderColumn(ByVal cbe As ComboBoxEdit) As String
        Select Case cbe.EditValue
            Case TranslationModule.Translate("Nama")
                Return "Nama"
            Case TranslationModule.Translate("Divisi")
                Return "Divisi"
            Case TranslationModule.Translate("Nomor Induk")
                Return "2NamaDiv"
            Case TranslationModule.Translate("Kosong")
                Return "2NamaJab"
            Case TranslationModule.Translate("Devisi")
                Return "1NamaDeptDvs"
            Case TranslationModule.Translate("Status")
                Return "Status"
            Case Else
                Return String.Empty
        End Select
    End Function

    Private Sub FirstFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstFilterCheck)
    End Sub

    Private Sub SecondFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    Private Sub ThirdFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ThirdFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdFilterCheck)
    End Sub

    ''' <summary>
    ''' Restores the same defaults Load sets when no source editors are given: database-derived
    ''' dates, all units checked and IncludeAllCheck ticked. The sort combos are left as they are.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ApplyEarliestStartDate()
        ApplyLatestEndDate()
        RegionList.CheckAll() : DepartmentList.CheckAll() : IncludeAllCheck.Checked = True
    End Sub

    Private Sub RegionList_EditValueChanged(sender As Object, e As EventArgs) Handles RegionList.EditValueChanged
        Try
            Dim count As Int16
            ' Nothing compares equal to an empty string here, so a cleared list shows 0 rather
            ' than throwing.
            If RegionList.EditValue = String.Empty Then
                count = 0
            Else
                ' The count is the number of comma-separated entries. For example, "A, B, C"
                ' splits into 3 parts and the label shows 3. A value too large for Int16 is
                ' swallowed by the Catch, and the label keeps its old text.
                count = RegionList.EditValue.ToString.Split(","c).Length
            End If
            RegionCountLabel.Text = String.Format("{0}{1}", TranslationModule.Translate("Jumlah Karyawan Aktif:"), count)
        Catch : End Try
    End Sub

    Private Sub DepartmentList_EditValueChanged(sender As Object, e As EventArgs) Handles DepartmentList.EditValueChanged
        Try
            Dim count As Int16
            ' Same counting as RegionList_EditValueChanged, applied to DepartmentList and its own
            ' label.
            If DepartmentList.EditValue = String.Empty Then
                count = 0
            Else
                count = DepartmentList.EditValue.ToString.Split(","c).Length
            End If
            DepartmentCountLabel.Text = String.Format("{0}{1}", TranslationModule.Translate("Jumlah Karyawan:"), count)
        Catch : End Try
    End Sub

    Private Sub SettingsButton_Click(sender As Object, e As EventArgs) Handles SettingsButton.Click
        ' SettingsButton itself is handed to the selector along with the "Cetak Laporan" caption.
        Dim pageSelector As New PageSelectorForm(String.Empty, 1024, 728, String.Empty,
                                Nothing, String.Empty,
                                True, True, True, True,
                                True, True, True, True,
                                True, SettingsButton, "Cetak Laporan")
        ' The dialog is owned by this form only while it is shown modally. It is detached and
        ' disposed once it closes.
        AddOwnedForm(pageSelector)
        pageSelector.ShowDialog()
        RemoveOwnedForm(pageSelector)
        pageSelector.Dispose()
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' Only the path text is used. An image filter is offered first, with all files as the
        ' fallback.
        PathEdit.Text = AppHelper.BrowseForFilteredFile("Pilih folder logo", PathEdit.Text, False, "Image Files|*.png;*.jpg|All files|*.*", String.Empty)
    End Sub

    Private Sub NoticeButton_Click(sender As Object, e As EventArgs) Handles NoticeButton.Click
        Try
            ' A new chart link form is created only when ActivateOwnedForm returns False. It is
            ' shown modelessly and owned by this form, so it closes with it.
            If Not FormLauncher.ActivateOwnedForm(Me, "alamat file di clipboard") Then
                ' The chart query is built at click time, so it reflects the current filters and
                ' dates.
                Dim pageLink As New PageLinkForm(BuildChartQuery(), "",
                  TranslationModule.Translate("Grafik Rencana Kerja"))
                AddOwnedForm(pageLink)
                pageLink.Show()
            End If
        Catch : End Try
    End Sub

    Private Sub ReportFilterForm22_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown
        ' F9 shows the same module ID (172) that the permission check in Load uses.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Modul ID:") & 172, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

End Class
