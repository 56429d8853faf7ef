' Form that collects filter choices, builds a query from them, and either previews a report or
' opens a grid list of the matching rows. Loading runs an access check, then LoadFilterOptions
' fills the checked list, status combos, selection button and numeric defaults. BuildReportQuery
' joins the checked values, an optional selection list, the two numeric thresholds and
' BuildStatusFilter into one of two query texts chosen by DataAccess.IsDirty. Both action buttons
' use that query. The shared DataAccess.ControlTypeName is overwritten as scratch storage along
' the way. SimpleButton3 doubles as state: its Tag holds the selection list, and its TabIndex acts
' as a flag.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportOptionsForm3

    Private startArgument As String
    Public Sub New(Optional argument As String = "")
        InitializeComponent()
        startArgument = argument
    End Sub
    Private Sub ReportOptionsForm3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' TranslateForm runs in Finally, so the controls are translated even when the check or
            ' the loading throws.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            LoadFilterOptions()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub LoadFilterOptions()
        Try
            ' The first status combo starts on a preset choice and the second starts empty. The
            ' initial filter therefore has at most one status condition.
            comboBoxEdit1.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            cbxModtager2.EditValue = String.Empty
            ' Tag keeps the list query so that BindCheckedComboBoxToQuery can read it back.
            ' CheckAll then includes every value by default.
            cbeVirksomhedPostNr.Tag = CallerVerifier.GetString2(-1144967242) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144967373)
            GridHelper.BindCheckedComboBoxToQuery(cbeVirksomhedPostNr, CStr(cbeVirksomhedPostNr.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968))
            cbeVirksomhedPostNr.CheckAll()
            ' ControlTypeName is used as a temporary holder for two queries. The first query's
            ' column values are concatenated into SimpleButton3.Tag. The second query's count is
            ' formatted into the button caption.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144959562)
            SimpleButton3.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144959643)
            SimpleButton3.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' TabIndex 0 tells BuildReportQuery to leave the selection list out of the query.
            SimpleButton3.TabIndex = 0
            cbeC.EditValue = DataAccess2.ExecuteScalarDecimal(GetCDefaultQuery())
            cbeVY.EditValue = DataAccess2.ExecuteScalarDecimal(GetVyDefaultQuery())
            ' The same condition guards SimpleButton1, which uses TextEdit1 as a custom layout
            ' path. When the condition fails, the layout group is hidden and the built-in
            ' GroupedTableReport is used.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                TextEdit1.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1144967419))
            Else
                GroupControl5.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        Try
            If Not MainMenuHelper.IsFeatureAllowed(129, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 129 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            Me.Cursor = Cursors.WaitCursor
            ' TabIndex 1 with an empty Tag means a selection is required but none exists, so
            ' nothing runs. Finally still restores the cursor after Exit Sub.
            If SimpleButton3.Tag.ToString.Length = 0 And SimpleButton3.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim resultTable As New DataTable
            ' BuildReportQuery can throw OperationCanceledException from BuildStatusFilter after
            ' its own message. The empty handler below absorbs it.
            resultTable = DataAccess2.FillDataTable(BuildReportQuery(), CallerVerifier.GetString2(-1144192324))
            Dim reportData As New DataSet
            reportData.Tables.Add(resultTable.Copy)
            ' The dataset carries the results as its first table and a settings summary as its
            ' second. Reports bind their DataMember to the first table.
            reportData.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                Dim customReport As XtraReport = GridHelper.LoadReportLayout(TextEdit1.Text, False)
                ' When LoadReportLayout returns Nothing, nothing is previewed and no message is
                ' shown.
                If customReport IsNot Nothing Then
                    customReport.DataSource = reportData
                    customReport.DataMember = reportData.Tables(0).TableName
                    TranslationModule.TranslateReport(customReport)
                    customReport.ShowPreview()
                End If
            Else
                Dim report As New GroupedTableReport
                report.DataSource = reportData
                report.DataMember = reportData.Tables(0).TableName
                TranslationModule.TranslateReport(report)
                report.ShowPreview()
            End If
        Catch ex As OperationCanceledException
            ' The user has already been informed; no report is produced.
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub
    ''' <summary>
    ''' The two returns differ only in their opening text, which is chosen by IsDirty. The checked
    ''' values are inserted as the combo's raw comma-separated EditValue. The Tag list is added only
    ''' when TabIndex is not 0. Both thresholds pass through NormalizeDecimalPoint. extraCondition
    ''' applies only when the checkbox is unchecked, and the status filter always comes last.
    ''' </summary>
    Private Function BuildReportQuery() As String
        Dim extraCondition As String = String.Empty

        If Not chkAfgerserFraVirksomhedenRemark.Checked Then extraCondition = CallerVerifier.GetString2(-1144966915)
        If DataAccess.IsDirty Then Return CallerVerifier.GetString2(-1144966953) & cbeVirksomhedPostNr.EditValue & CallerVerifier.GetString2(-1144219520) & IIf(SimpleButton3.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144966897) & SimpleButton3.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144461672) & CallerVerifier.GetString2(-1144966422) & AppHelper.NormalizeDecimalPoint(CStr(cbeC.EditValue)) & CallerVerifier.GetString2(-1144966453) & AppHelper.NormalizeDecimalPoint(CStr(cbeVY.EditValue)) & CallerVerifier.GetString2(-1144155616) & extraCondition & BuildStatusFilter()
        Return CallerVerifier.GetString2(-1144966488) & cbeVirksomhedPostNr.EditValue & CallerVerifier.GetString2(-1144219520) & IIf(SimpleButton3.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144966897) & SimpleButton3.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144461672) & CallerVerifier.GetString2(-1144966422) & AppHelper.NormalizeDecimalPoint(CStr(cbeC.EditValue)) & CallerVerifier.GetString2(-1144966453) & AppHelper.NormalizeDecimalPoint(CStr(cbeVY.EditValue)) & CallerVerifier.GetString2(-1144155616) & extraCondition & BuildStatusFilter()
    End Function
    Private Function GetVyDefaultQuery() As String
        Return CallerVerifier.GetString2(-1144966399)
    End Function
    Private Function GetCDefaultQuery() As String
        Return CallerVerifier.GetString2(-1144965903)
    End Function
    ''' <summary>
    ''' Example: with comboBoxEdit1 on a known choice and cbxModtager2 empty, the filter is the
    ''' prefix, the first condition and the ending chosen by checkEdit4. A second condition is
    ''' appended with its own joiner and an ending chosen by chkUdlignModtagerinfo.
    ''' </summary>
    Private Function BuildStatusFilter() As String
        Try
            Dim firstCondition As String = String.Empty
            Dim secondCondition As String = String.Empty
            firstCondition = GetStatusCondition(comboBoxEdit1)
            secondCondition = GetStatusCondition(cbxModtager2)
            ' A second condition without a first one cancels the whole action. The When clause
            ' below lets this exception reach the button handlers.
            If secondCondition.Length > 0 And firstCondition.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            Dim filter As String = String.Empty
            If firstCondition.Length > 0 Then
                filter = CallerVerifier.GetString2(-1144148638) & firstCondition & IIf(checkEdit4.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If
            If secondCondition.Length > 0 Then filter += CallerVerifier.GetString2(-1144066343) & secondCondition & IIf(chkUdlignModtagerinfo.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Return filter
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Both IsDirty branches are identical, so the result depends only on the selected text. The
    ''' two choices are compared after translation. Any other value, including the empty default of
    ''' cbxModtager2, maps to an empty condition.
    ''' </summary>
    Private Function GetStatusCondition(ByVal comboBox As DevExpress.XtraEditors.ComboBoxEdit) As String
        If DataAccess.IsDirty Then
            Select Case comboBox.EditValue
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                    Return CallerVerifier.GetString2(-1144791252)
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
                    Return CallerVerifier.GetString2(-1144295961)
                Case Else
                    Return String.Empty
            End Select
        Else
            Select Case comboBox.EditValue
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                    Return CallerVerifier.GetString2(-1144791252)
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
                    Return CallerVerifier.GetString2(-1144295961)
                Case Else
                    Return String.Empty
            End Select
        End If
    End Function
    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If SimpleButton3.Tag.ToString.Length = 0 And SimpleButton3.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), MsgBoxStyle.Critical, CallerVerifier.GetString2(-1144101147))
                Exit Sub
            End If
            ' The query is stored in the shared ControlTypeName and then passed to GridForm8.
            DataAccess.ControlTypeName = BuildReportQuery()
            Dim lockedColumns As New List(Of String)
            ' The locked column is the same value column that LoadFilterOptions used to bind the
            ' checked list.
            lockedColumns.Add(CallerVerifier.GetString2(-1144101327))
            ' A new list form is created only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                Dim listForm As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144965983)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, lockedColumns, Nothing, Nothing)
                Me.AddOwnedForm(listForm)
                listForm.Show()
            End If
        Catch ex As OperationCanceledException
            ' The user has already been informed; no list is opened.
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub checkEdit4_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkEdit4.EditValueChanged
        AppHelper.UpdateCheckLabel(checkEdit4)
    End Sub
    Private Sub chkUdlignModtagerinfo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUdlignModtagerinfo.EditValueChanged
        AppHelper.UpdateCheckLabel(chkUdlignModtagerinfo)
    End Sub
    ''' <summary>
    ''' Reruns the whole load routine. This resets every filter to its default and requeries the
    ''' lists and counts.
    ''' </summary>
    Private Sub sbtnSaveMailBatches_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbtnSaveMailBatches.Click

        LoadFilterOptions()
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        ' SimpleButton3 itself is passed to the selector, which lets that form work with its Tag
        ' and caption. Using disposes the selector once the dialog closes.
        Using selector As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, SimpleButton3, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
            Me.AddOwnedForm(selector)
            selector.ShowDialog()
        End Using
    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        TextEdit1.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), TextEdit1.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub
    ''' <summary>
    ''' Refreshed on every change to the checked values and read by AreAllItemsChecked.
    ''' </summary>
    Dim checkedItemCount As Integer

    ''' <summary>
    ''' Example: an EditValue of "a, b, c" splits into 3 items. An empty value counts as 0. Any
    ''' exception here is ignored, leaving the label and count unchanged.
    ''' </summary>
    Private Sub cbeVirksomhedPostNr_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeVirksomhedPostNr.EditValueChanged
        Try
            Dim itemCount As Integer = 0
            If cbeVirksomhedPostNr.EditValue = String.Empty Then
                itemCount = 0
            Else
                itemCount = cbeVirksomhedPostNr.EditValue.ToString().Split(","c).Length
            End If
            checkedItemCount = itemCount
            LabelControl2.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144022869)) & CallerVerifier.GetString2(-1144066716) & itemCount.ToString() & CallerVerifier.GetString2(-1144100262)
            cbeVirksomhedPostNr.RefreshEditValue()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' True only when the number of checked values equals the number of items in the list.
    ''' </summary>
    Private Function AreAllItemsChecked() As Boolean
        If cbeVirksomhedPostNr.Properties.Items.Count = checkedItemCount Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
