' Gathers a date range and a set of checked documents for a report, then shows it as a print
' preview or as a grid. On load the form checks permissions, fills every input through
' ResetButton_Click and decides whether a path box for a report layout file is offered.
' PreviewButton also holds shared state: its Tag carries the Wh_No value used for filtering and
' its TabIndex acts as a mode flag, and both output handlers read them. BuildReportQuery turns the
' dates and documents into one stored-procedure call that both output paths run.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportFilterForm14

    Private selectedCount As Integer

#Region "Initialisations"

    Private Sub ReportFilterForm14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Feature 136 with "Px" gates the whole form; when refused, the splash is closed first
            ' so the error box is not hidden behind it.
            If MainMenuHelper.IsFeatureAllowed(136, "Px") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("enter -> ") & CStr(136) & " <- " & AppHelper.AppInfo, TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The same sentinel test comes back at load and in ShowPreviewClick, each time paired
            ' with a different ActiveFilter slot.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(7)) = "" Then
                XtraMessageBox.Show(TranslationModule.Translate("Η εκτύπωση δεν απαιτείται"), TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' ResetButton_Click ignores its sender and event arguments, so passing Nothing is
            ' enough to fill the defaults.
            ResetButton_Click(Nothing, Nothing)

            ' ShowPreviewClick repeats this exact condition to decide between the layout file in
            ' SearchText and the built-in report, so both places must change together.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "" Then
                SearchText.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "AllCheck.Text")
            Else
                SearchGroup.Visible = False
            End If

        Catch ex As Exception
            ' Any failure during load is reported as a timed alert instead of a modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the captions are translated even when the load failed partway.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reads a code from each of the three combos through GetFilterCode and joins them as "DOC_TYPE
    ''' = format[,branch][,status]"; for example, a format code of "0" with both other combos empty
    ''' gives "DOC_TYPE = 0". An empty result means the input was rejected or an exception occurred.
    ''' </summary>
    Private Function BuildFilter() As String

        Try
            Dim formatCode As String = String.Empty
            Dim branchCode As String = String.Empty
            Dim statusCode As String = String.Empty

            formatCode = GetFilterCode(FormatCombo)
            branchCode = GetFilterCode(BranchCombo)
            statusCode = GetFilterCode(StatusCombo)

            ' A branch or status code needs a format code, and a status code also needs a branch
            ' code; each rule is checked in this order before any text is built.
            If (branchCode.Length > 0 Or statusCode.Length > 0) And formatCode.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Επιλέξτε Είδος"), TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            If statusCode.Length > 0 And branchCode.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Επιλέξτε Είδος"), TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            Dim filter As String

            ' With all three codes empty, neither rule above fires, so this is where an empty
            ' selection ends.
            If formatCode.Length > 0 Then
                filter = "DOC_TYPE = " & formatCode & IIf(IncludeTotalsCheck.Checked, "", "")
            Else
                Return String.Empty
            End If

            If branchCode.Length > 0 Then
                filter += "," & branchCode & IIf(ShowDetailsCheck.Checked, "", "")
            End If

            If statusCode.Length > 0 Then
                filter += "," & statusCode & IIf(ShowNotesCheck.Checked, "", "")
            End If

            Return filter

        Catch
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Compares the combo's EditValue with each caption after translation, so the combo items must
    ''' hold the translated text for a match. An unmatched or empty value falls to Case Else and
    ''' yields an empty string; for example, "Προς πώληση" gives "20". Each code is spliced into the
    ''' filter text exactly as returned.
    ''' </summary>
    Private Function GetFilterCode(ByVal theComboBox As DevExpress.XtraEditors.ComboBoxEdit) As String
        Dim selectedValue As Object = theComboBox.EditValue

        Select Case selectedValue
            Case TranslationModule.Translate("Όλες οι Κινήσεις")
                Return "0"

            Case TranslationModule.Translate("Προς Είσπραξη (Πωλήσεις)")
                Return "1"

            Case TranslationModule.Translate("Προς Πληρωμή (Αγορές)")
                Return "1" & MainMenuHelper.DatabaseProvider

            Case TranslationModule.Translate("Εσοδα")
                Return "1 AND BNKACC_NO = "

            Case TranslationModule.Translate("Εξοδα")
                Return "10"

            Case TranslationModule.Translate("Προς ψώνισμα")
                Return "2"

            Case TranslationModule.Translate("Προς πώληση")
                Return "20"

            Case TranslationModule.Translate("Προς παραγγελία")
                Return "22"

            Case TranslationModule.Translate("Προς παραλαβή")
                Return "224"

            Case TranslationModule.Translate("Επί Ψόφοδεων")
                Return "440"

            Case TranslationModule.Translate("Προς επιστροφή")
                Return "3"

            Case TranslationModule.Translate("Προς αποστολή")
                Return "21"

            Case TranslationModule.Translate("Παραγγελθέντα Σε Προμ.")
                Return "23"

            Case TranslationModule.Translate("Παραγγελίες Πολυ-Μετρητών")
                Return "40"

            Case TranslationModule.Translate("Αποθήκευση Προφίλ Ανάλυσης")
                Return "12"

            Case TranslationModule.Translate("Ανάκτηση Προφίλ Ανάλυσης")
                Return "120"

            Case TranslationModule.Translate("Επαναφορά Προφίλ Από")
                Return "87"

            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' All three check boxes share UpdateCheckCaption, so their captions switch the same way.
    ''' </summary>
    Private Sub IncludeTotalsCheck_CheckedChanged(sender As Object, e As EventArgs) Handles IncludeTotalsCheck.CheckedChanged
        UpdateCheckCaption(IncludeTotalsCheck)
    End Sub

    Private Sub ShowDetailsCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ShowDetailsCheck.CheckedChanged
        UpdateCheckCaption(ShowDetailsCheck)
    End Sub

    Private Sub ShowNotesCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ShowNotesCheck.CheckedChanged
        UpdateCheckCaption(ShowNotesCheck)
    End Sub

    ''' <summary>
    ''' Swaps the caption between two translated texts each time the checked state changes.
    ''' </summary>
    Private Sub UpdateCheckCaption(ByVal theCheckEdit As DevExpress.XtraEditors.CheckEdit)
        If theCheckEdit.Checked Then
            theCheckEdit.Text = TranslationModule.Translate("Ανεξόφλητα")
        Else
            theCheckEdit.Text = TranslationModule.Translate("Μικτά")
        End If
    End Sub

    '##########################################################################################################
    '                                  ΠΡΟΕΤΟΙΜΑΣΙΑ ΕΚΤΥΠΩΣΗΣ
    '##########################################################################################################

    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        ' PreviewButton itself is passed to the modal selector; the output handlers later read its
        ' Tag and TabIndex, which ResetButton_Click resets to empty and 0.
        Dim ReportForm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PreviewButton, TranslationModule.Translate("Επιλογή Υποκαταστήματος"))
        Me.AddOwnedForm(ReportForm)
        ReportForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Produces "EXEC wh_Correspondence &lt;ToDate&gt;,&lt;FromDate&gt;,&lt;docs&gt;,0,0". The docs
    ''' argument is N'...' with single quotes doubled, so an EditValue of "O'B" becomes N'O''B'; an
    ''' empty value becomes ''. EditValue must not be Nothing, since ToString is called on it.
    ''' </summary>
    Private Function BuildReportQuery() As String
        Return "EXEC  wh_Correspondence " & AppHelper.FormatQuotedDate(ToDate.Text) & "," & AppHelper.FormatQuotedDate(FromDate.Text) & "," & IIf(((RegionCheckedCombo.EditValue).ToString.Length > 0), "N" & Chr(39) & (RegionCheckedCombo.EditValue).ToString.Replace("'", "''") & Chr(39), Chr(39) & Chr(39)) & ",0" & ",0"
    End Function

    ''' <summary>
    ''' Runs when CloseButton is clicked. A wait form is shown, the selection is checked, and then
    ''' the query result and a settings summary are loaded as two tables of one DataSet.
    ''' </summary>
    Private Sub ShowPreviewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim ReportObject As DevExpress.XtraReports.UI.XtraReport

            ' TabIndex 1 with an empty Tag means a selection is required but none was made; the
            ' Finally block still runs after Exit Sub.
            If PreviewButton.Tag.ToString.Length = 0 And PreviewButton.TabIndex = 1 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Απαιτείται επιλογή υποκαταστήματος"), TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            Else
                Dim ItemsTable As DataTable = New DataTable
                ItemsTable = DataAccess2.FillDataTable(BuildReportQuery(), "MainTblName")
                Dim myDs As System.Data.DataSet = New DataSet
                ' Copies are added so the tables can join this DataSet whether or not they already
                ' belong to another one; the first table becomes the report's DataMember.
                myDs.Tables.Add(ItemsTable.Copy)
                myDs.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "OtherTblName").Copy)

                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "" Then
                    ' Loads a report layout from the path in SearchText; when it returns Nothing,
                    ' no preview is shown.
                    ReportObject = GridHelper.LoadReportLayout(SearchText.Text, False)
                    If ReportObject IsNot Nothing Then
                        ReportObject.Parameters("STARTDATE").Value = ToDate.EditValue
                        ReportObject.Parameters("ENDDATE").Value = FromDate.EditValue
                        ReportObject.DataSource = myDs
                        ReportObject.DataMember = myDs.Tables(0).TableName

                        Try
                            ' With SelectAllCheck cleared, the detail band is hidden so only the
                            ' other bands print; a layout without a detail band throws here and
                            ' the error is ignored.
                            If Not SelectAllCheck.Checked Then
                                Dim DetailSectionSubReport As New DevExpress.XtraReports.UI.DetailBand
                                DetailSectionSubReport = CType(ReportObject.Report.Bands.GetBandByType(GetType(DevExpress.XtraReports.UI.DetailBand)), DevExpress.XtraReports.UI.DetailBand)
                                DetailSectionSubReport.Visible = False
                            End If
                        Catch
                        End Try
                        ' A nonzero TabIndex restricts rows to the chosen Wh_No; the Tag is
                        ' inserted unquoted, so a Tag of "4" gives "[Wh_No] = 4".
                        If PreviewButton.TabIndex <> 0 Then
                            ReportObject.FilterString = "[Wh_No] = " & PreviewButton.Tag & ""
                        End If
                        TranslationModule.TranslateReport(ReportObject)
                        ReportObject.ShowPreview()
                    End If
                Else
                    ' When the layout-file condition fails, the built-in report gets the same
                    ' parameters, data and Wh_No filter.
                    Dim cppt As New GroupedReport3
                    cppt.Parameters("STARTDATE").Value = ToDate.EditValue
                    cppt.Parameters("ENDDATE").Value = FromDate.EditValue

                    cppt.DataSource = myDs
                    cppt.DataMember = myDs.Tables(0).TableName
                    If PreviewButton.TabIndex <> 0 Then
                        cppt.FilterString = "[Wh_No] = " & PreviewButton.Tag & ""
                    End If
                    TranslationModule.TranslateReport(cppt)
                    cppt.ShowPreview()
                End If

            End If

        Catch ex As Exception
            ' The wait form is closed before the message so the error box is not covered.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same selection check as ShowPreviewClick, then stores the report query in
    ''' DataAccess.BaseUrl and hands it to a grid form that excludes the "WH" item.
    ''' </summary>
    Private Sub ParamExportPreviewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewerButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            If PreviewButton.Tag.ToString.Length = 0 And PreviewButton.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate("Απαιτείται επιλογή υποκαταστήματος"), MsgBoxStyle.Critical, "~")
                Exit Sub
            Else
                DataAccess.BaseUrl = BuildReportQuery()

                Dim excludedItems As New List(Of String)
                excludedItems.Add("WH")
                ' A new grid is opened only when ActivateOwnedForm returns False for "Sale".
                If FormLauncher.ActivateOwnedForm(Me, "Sale") = False Then
                    Dim mdr As New GridForm8(DataAccess.BaseUrl, TranslationModule.Translate("Καρτέλα Πελάτη/Προμηθευτή"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, excludedItems, Nothing, Nothing)
                    Me.AddOwnedForm(mdr)
                    mdr.Show()
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub ClearSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSearchButton.Click
        ' Opens a file browser that starts from the current path and writes the chosen file into
        ' SearchText.
        SearchText.Text = AppHelper.BrowseForFilteredFile("", SearchText.Text, False, "", String.Empty)
    End Sub

    '##########################################################################################################
    '                                  ΕΠΙΛΟΓΗ ΕΚΤΥΠΩΣΗΣ
    '##########################################################################################################

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' Restores every input to its default. If the registry enables it, the document list is
        ' restricted to the stored numbers, with semicolons turned into commas, so "3;7" gives
        ' "WHERE DOC_NO IN (3,7)".
        Try
            Dim ListOfItems As String = String.Empty
            If DataAccess.RegistryStore.GetValue("LoadDocStcs", False) And (DataAccess.RegistryStore.GetValue("DocumentsStc", String.Empty).ToString.Length > 0) Then
                ListOfItems = DataAccess.RegistryStore.GetValue("DocumentsStc", String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The query is kept in the combo's Tag and also passed straight to the binding call.
            RegionCheckedCombo.Tag = "SELECT DOC_NO, DOC_NAME FROM DOC " & IIf((ListOfItems.Length > 0), "WHERE DOC_NO IN (" & ListOfItems & ") ", String.Empty) & "ORDER BY DOC_NAME"

            GridHelper.BindCheckedComboBoxToQuery(RegionCheckedCombo, CStr(RegionCheckedCombo.Tag), "DOC_NO", "DOC_NAME")

            ' DataAccess.BaseUrl is reassigned as a shared value before each lookup that receives
            ' it, and ParamExportPreviewClick later overwrites it with the report query.
            DataAccess.BaseUrl = "Documents"

            ' The comma-joined result becomes the checked items, which BuildReportQuery later
            ' sends as the docs argument.
            RegionCheckedCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.BaseUrl, ",", False)

            RegionCheckedCombo.RefreshEditValue()

            ToDate.EditValue = DataAccess2.ExecuteScalarObject("<Date>")

            FromDate.EditValue = DataAccess2.ExecuteScalarObject("<Date2>")

            FormatCombo.EditValue = TranslationModule.Translate("Όλες οι Κινήσεις")

            DataAccess.BaseUrl = "Sale"

            ' The format string uses only {1}, so the caption shows just the integer result and
            ' the translated text is not used.
            PreviewButton.Text = String.Format("{1}", TranslationModule.Translate("Επιλογή Υποκαταστήματος"), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))

            ' An empty Tag with TabIndex 0 passes the selection check in both output handlers and
            ' applies no Wh_No filter.
            PreviewButton.Tag = String.Empty

            PreviewButton.TabIndex = 0

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("~"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
