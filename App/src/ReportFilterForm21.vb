' Collects a date range, two checked customer lists, a hidden-records option, up to three
' invoice-type slots and an optional picked value, then turns them into a filter string for report
' previews or the licensed report launcher. On load it checks a feature permission, seeds the
' dates from the caller's editors or from three scalar queries, and binds both checked lists to
' customer queries narrowed by saved settings. Every dlf_ builder clears and refills the shared
' rSocList from the current controls before concatenating. The constructor's revoke flag switches
' between the normal preview and summary layout and a single button that opens revoked-invoice
' data.
#Region "Imports"

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

#End Region

Public NotInheritable Class ReportFilterForm21

#Region "Dichiarazioni"
    Private currentFormName As String
    ''' <summary>
    ''' Optional editors supplied by the caller; they are read only in Load, where a non-Nothing
    ''' editor replaces the queried default date.
    ''' </summary>
    Private _dataInizio As DevExpress.XtraEditors.DateEdit
    Private _dataFine As DevExpress.XtraEditors.DateEdit
    Private _progr As Integer
    ''' <summary>
    ''' Scratch list shared by the builders and SummaryButton_Click; each clears it first, then adds
    ''' both lists' EditValue strings and, when AutoSelectCheck is on, the "cl_nascosto" marker, so
    ''' it holds two or three entries.
    ''' </summary>
    Private rSocList As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Read by UpdateLayoutForMode to pick which controls are shown.
    ''' </summary>
    Private isRevokeConfirmationPanel As Boolean
#End Region

    ''' <summary>
    ''' Every parameter is optional and is only stored here; the stored values are first used in the
    ''' Load handler.
    ''' </summary>
    Public Sub New(Optional ByVal CurrForm As String = "", Optional ByVal dataInizioCtrl As DevExpress.XtraEditors.DateEdit = Nothing,
                   Optional ByVal dataFineCtrl As DevExpress.XtraEditors.DateEdit = Nothing, Optional ByVal isRevokeConfirm As Boolean = False)

        InitializeComponent()

        currentFormName = CurrForm
        _dataInizio = dataInizioCtrl
        _dataFine = dataFineCtrl
        isRevokeConfirmationPanel = isRevokeConfirm
    End Sub

    ''' <summary>
    ''' Keeps the latest of three scalar results, starting from a 1900 floor. DBNull results are
    ''' skipped. If no result beats the floor, the floor itself is shown on an AliceBlue background;
    ''' otherwise the editor shows the latest result on Azure. For results A, DBNull and B with B
    ''' later than A, the editor gets B. Any exception is swallowed, and the editor keeps whatever
    ''' it held before.
    ''' </summary>
    Public Sub SetDefaultEndDate()
        Try
            Dim oDate As Object = CDate("01/01/1900")
            ' The query text is passed through the shared DataAccess.ControlTypeName property, so
            ' each of the three reads sets it just before executing.
            DataAccess.ControlTypeName = ""
            Dim xDate_ As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If xDate_ IsNot DBNull.Value Then
                ' The comparison is made on Object values, so it is resolved at run time against
                ' whatever type the scalar returned.
                If xDate_ > oDate Then oDate = xDate_
            End If

            DataAccess.ControlTypeName = ""
            xDate_ = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If xDate_ IsNot DBNull.Value Then
                If xDate_ > oDate Then oDate = xDate_
            End If

            DataAccess.ControlTypeName = ""
            xDate_ = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If xDate_ IsNot DBNull.Value Then
                If xDate_ > oDate Then oDate = xDate_
            End If

            ' Compares against the same literal as the floor, so only an unchanged floor counts as
            ' "no data found".
            If oDate = CDate("01/01/1900") Then
                EndDate.BackColor = Color.AliceBlue
            Else
                EndDate.BackColor = Color.Azure
            End If

            EndDate.EditValue = oDate
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of SetDefaultEndDate. It keeps the earliest of three scalar results, starting from a
    ''' far-future ceiling, and marks the editor AliceBlue when the ceiling was never beaten.
    ''' </summary>
    Public Sub SetDefaultStartDate()
        Try
            Dim oDate As Object = New Date(2999, 12, 31)
            DataAccess.ControlTypeName = ""
            Dim xDate_ As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If xDate_ IsNot DBNull.Value Then
                If xDate_ < oDate Then oDate = xDate_
            End If

            DataAccess.ControlTypeName = ""
            xDate_ = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If xDate_ IsNot DBNull.Value Then
                If xDate_ < oDate Then oDate = xDate_
            End If

            DataAccess.ControlTypeName = ""
            xDate_ = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If xDate_ IsNot DBNull.Value Then
                If xDate_ < oDate Then oDate = xDate_
            End If

            ' When nothing beat the ceiling, the ceiling date itself is still put into the editor,
            ' as on the next line.
            If oDate = New Date(2999, 12, 31) Then StartDate.BackColor = Color.AliceBlue Else StartDate.BackColor = Color.Azure
            StartDate.EditValue = oDate
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ReportFilterForm21_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(126, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("msg_err_permessi_mancanti") & 126 & "" & AppHelper.AppInfo, TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "" Then
                XtraMessageBox.Show(TranslationModule.Translate("msg_fatture"), TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Runs before any builder reads MainMenuHelper.EditionName.
            MainMenuHelper.GetEditionName()

            If _dataInizio IsNot Nothing Then
                StartDate.EditValue = _dataInizio.EditValue
            Else
                SetDefaultStartDate()
            End If

            If _dataFine IsNot Nothing Then
                EndDate.EditValue = _dataFine.EditValue
            Else
                SetDefaultEndDate()
            End If

            ' Default filter state: hidden records included, the first type slot set to the
            ' translated goods-invoice label (which GetInvoiceTypeCode maps back to a code), and
            ' the other two slots empty, so BuildTypeFilter's ordering checks pass.
            Me.AutoSelectCheck.Checked = True
            Me.FirstFilterCombo.EditValue = TranslationModule.Translate("FATTURA DI BENI")
            Me.SecondFilterCombo.EditValue = String.Empty
            Me.ThirdFilterCombo.EditValue = String.Empty

            DataAccess.ControlTypeName = "" & DataAccess.ConfigFileName
            PickerButton.Text = String.Format("{0} {1}", TranslationModule.Translate("Staca questa opzione per selezionare un range temporale"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' TabIndex is used here as a flag. A value of 0 means no picked value, so the builders
            ' leave out the Tag clause. The empty-value guard in the preview and summary handlers
            ' only fires when TabIndex is 1 and Tag is empty.
            PickerButton.Tag = String.Empty

            PickerButton.TabIndex = 0

            ' The saved setting is ';'-separated and each id is quoted separately for the IN list. An empty
            ' or missing setting adds no WHERE clause, so every customer is loaded.
            Dim selectedSocietaStr = DataAccess.SettingsKey.GetValue("cU_FattureStampaSocieta", String.Empty).ToString.Replace(";", "','")
            ' The saved ids are compared against MD5(PK_id). For example, a setting of "a;b"
            ' becomes a','b and yields IN ('a','b'). The query is kept in Tag and then bound, with
            ' Ragione_Sociale shown and PK_id as the value.
            PrimaryMultiSelect.Tag = "SELECT PK_id ,Ragione_Sociale FROM " & DataAccess.BuildQuotedValue("Customers") & " " &
                        IIf(selectedSocietaStr.Length > 0, " WHERE MD5(PK_id) IN ('" & selectedSocietaStr & "')", String.Empty) & " ORDER BY Ragione_Sociale"
            GridHelper.BindCheckedComboBoxToQuery(PrimaryMultiSelect, CStr(PrimaryMultiSelect.Tag), "Ragione_Sociale", "PK_id")
            PrimaryMultiSelect.CheckAll()

            ' Same query shape as the first list, but narrowed by a different settings key.
            Dim selectedFattureType = DataAccess.SettingsKey.GetValue("cU_FattureStampaTipo", String.Empty).ToString.Replace(";", "','")
            SecondaryMultiSelect.Tag = "SELECT PK_id ,Ragione_Sociale FROM " & DataAccess.BuildQuotedValue("Customers") & " " &
                        IIf(selectedFattureType.Length > 0, " WHERE MD5(PK_id) IN ('" & selectedFattureType & "')", String.Empty) & " ORDER BY Ragione_Sociale"
            GridHelper.BindCheckedComboBoxToQuery(SecondaryMultiSelect, CStr(SecondaryMultiSelect.Tag), "Ragione_Sociale", "PK_id")
            SecondaryMultiSelect.CheckAll()

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "" Then
                ' The text box holds a report layout path, which PreviewButton_Click later loads
                ' when the same condition holds.
                CommentTextBox.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "CU_ContactEmail")
            Else
                CommentGroup.Visible = False
            End If

        Catch exc As Exception
            ' Load errors appear as a timed alert for 10000 ms, and the Finally block still runs.
            GridHelper.ShowTimedAlert(exc.Message.ToString, 10000)
            Exit Sub
        Finally
            ' Placed in Finally so that translation and the mode layout are applied even when a
            ' load step throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            Me.UpdateLayoutForMode()
        End Try
    End Sub

    ''' <summary>
    ''' In revoke mode only QueryPreviewButton stays visible and the form shrinks to 303 pixels
    ''' tall. In normal mode the height is left as designed.
    ''' </summary>
    Private Sub UpdateLayoutForMode()
        Try
            QueryPreviewButton.Visible = Me.isRevokeConfirmationPanel

            FilterGroup.Visible = Not Me.isRevokeConfirmationPanel
            ' Runs after Load's own CommentGroup choice, so this value is the one that remains.
            CommentGroup.Visible = Not Me.isRevokeConfirmationPanel
            PreviewButton.Visible = Not Me.isRevokeConfirmationPanel
            SummaryButton.Visible = Not Me.isRevokeConfirmationPanel
            If Me.isRevokeConfirmationPanel Then Me.Height = 303
        Catch
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills the invoice data from dlf_CreateFilterString, pairs it with a settings-summary table,
    ''' and previews either a layout loaded from CommentTextBox or the built-in SalesSummaryReport.
    ''' The cursor is reset in Finally, which also runs on the guard's early Exit Sub.
    ''' </summary>
    Private Sub PreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            If PickerButton.Tag.ToString.Length = 0 And PickerButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("msg_stringa_vuota_cliente"), TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim oDtsource As New DataTable
            Dim oDs As DataSet

            ' BuildTypeFilter, called inside the builder, can throw OperationCanceledException
            ' after showing its own message. That exception is caught silently below, so no second
            ' message appears.
            oDtsource = DataAccess2.FillDataTable(dlf_CreateFilterString(), "ZCLS_ACCOMPANING_INVOICES")

            oDs = New DataSet
            ' Copies are added because a DataTable can belong to only one DataSet. Table 0 is the
            ' data table and becomes the DataMember.
            oDs.Tables.Add(oDtsource.Copy)
            oDs.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "").Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "" Then
                Dim AREPORT As XtraReport = GridHelper.LoadReportLayout(CommentTextBox.Text, False)

                ' A layout that fails to load (Nothing) shows no preview and no message.
                If AREPORT IsNot Nothing Then
                    AREPORT.Parameters.Item("str_fatturazione_da").Value = StartDate.EditValue
                    AREPORT.Parameters.Item("str_fatturazione_fino_a").Value = EndDate.EditValue
                    AREPORT.DataSource = oDs
                    AREPORT.DataMember = oDs.Tables(0).TableName

                    TranslationModule.TranslateReport(AREPORT)
                    AREPORT.ShowPreview()
                End If
            Else
                Dim ReportFatture As New SalesSummaryReport()

                ReportFatture.Parameters.Item("str_fatturazione_da").Value = StartDate.EditValue
                ReportFatture.Parameters.Item("str_fatturazione_fino_a").Value = EndDate.EditValue
                ReportFatture.DataSource = oDs
                ReportFatture.DataMember = oDs.Tables(0).TableName

                TranslationModule.TranslateReport(ReportFatture)
                ReportFatture.ShowPreview()
            End If
        Catch exc As OperationCanceledException
        Catch exc As Exception
            XtraMessageBox.Show(exc.Message.ToString, TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Sends the filter to FormLauncher.ShowLicensedReport instead of previewing. It rebuilds
    ''' rSocList itself and does not call BuildTypeFilter, so the type slots do not affect this
    ''' path.
    ''' </summary>
    Private Sub SummaryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummaryButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If PickerButton.Tag.ToString.Length = 0 And PickerButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("msg_stringa_vuota_cliente"), TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            rSocList.Clear()
            rSocList.Add(CStr(PrimaryMultiSelect.EditValue))
            rSocList.Add(CStr(SecondaryMultiSelect.EditValue))
            If AutoSelectCheck.Checked Then rSocList.Add("cl_nascosto")
            ' The Tag clause is appended only when PickerButton.TabIndex is not 0, the same rule
            ' the builders use.
            FormLauncher.ShowLicensedReport(Me, "cl_filtri" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(rSocList))) &
                    "number_signa" & AppHelper.FormatQuotedDate(Me.StartDate.Text) & "cl_fino_a" & AppHelper.FormatQuotedDate(Me.EndDate.Text) & "" &
                    IIf(PickerButton.TabIndex = 0, String.Empty, "cl_text_filter" & PickerButton.Tag & "')"), "Area stampa fatture", String.Empty)
        Catch exc As Exception
            XtraMessageBox.Show(exc.Message.ToString, TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' When DataAccess.IsDirty is set, the Smart variant is used; the only difference is that it
    ''' leaves out the BuildQualifiedPath prefix. Both append the list values, the two quoted dates,
    ''' the optional Tag clause and BuildTypeFilter, in that order.
    ''' </summary>
    Private Function dlf_CreateFilterString() As String
        If DataAccess.IsDirty Then Return dlf_SmartCreateFilterString()

        rSocList.Clear()
        rSocList.Add(CStr(PrimaryMultiSelect.EditValue))
        rSocList.Add(CStr(SecondaryMultiSelect.EditValue))
        If AutoSelectCheck.Checked Then rSocList.Add("cl_nascosto")

        ' String parts are evaluated left to right, so BuildTypeFilter's validation runs last,
        ' after every other part has been read.
        Return "" & DataAccess.BuildQualifiedPath("", "") & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName &
                    "" & MainMenuHelper.EditionName & "" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(rSocList))) &
                    "" & AppHelper.FormatQuotedDate(StartDate.Text) & "" & AppHelper.FormatQuotedDate(EndDate.Text) & "" &
                    IIf(PickerButton.TabIndex = 0, String.Empty, "" & PickerButton.Tag & "')") & "" & BuildTypeFilter()
    End Function

    Private Function dlf_SmartCreateFilterString() As String
        rSocList.Clear()
        rSocList.Add(CStr(PrimaryMultiSelect.EditValue))
        rSocList.Add(CStr(SecondaryMultiSelect.EditValue))
        If AutoSelectCheck.Checked Then rSocList.Add("cl_nascosto")

        Return "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName &
                    "" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(rSocList))) &
                    "" & AppHelper.FormatQuotedDate(StartDate.Text) & "" & AppHelper.FormatQuotedDate(EndDate.Text) & "" &
                    IIf(PickerButton.TabIndex = 0, String.Empty, "" & PickerButton.Tag & "')") & "" & BuildTypeFilter()
    End Function

    ''' <summary>
    ''' Used by QueryPreviewButton_Click. It follows the same IsDirty switch and list refill as
    ''' dlf_CreateFilterString but appends no type filter.
    ''' </summary>
    Private Function dlf_CreateChequePrintingString() As String
        If DataAccess.IsDirty Then Return dlf_SmartCreateChequePrintingString()

        rSocList.Clear()
        rSocList.Add(CStr(PrimaryMultiSelect.EditValue))
        rSocList.Add(CStr(SecondaryMultiSelect.EditValue))
        If AutoSelectCheck.Checked Then rSocList.Add("cl_nascosto")

        Return "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName &
                    "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName &
                    "" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(rSocList))) &
                    "" & AppHelper.FormatQuotedDate(StartDate.Text) & "" & AppHelper.FormatQuotedDate(EndDate.Text) & "" &
                    IIf(PickerButton.TabIndex = 0, String.Empty, "" & PickerButton.Tag & "')") & "" & "" & ""
    End Function

    Private Function dlf_SmartCreateChequePrintingString() As String
        rSocList.Clear()
        rSocList.Add(CStr(PrimaryMultiSelect.EditValue))
        rSocList.Add(CStr(SecondaryMultiSelect.EditValue))
        If AutoSelectCheck.Checked Then rSocList.Add("cl_nascosto")

        Return "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName &
                    "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName & "" & MainMenuHelper.EditionName &
                    "" & MainMenuHelper.EditionName & "" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(rSocList))) &
                    "" & AppHelper.FormatQuotedDate(StartDate.Text) & "" & AppHelper.FormatQuotedDate(EndDate.Text) & "" &
                    IIf(PickerButton.TabIndex = 0, String.Empty, "" & PickerButton.Tag & "')") & "" & "" & ""
    End Function

    ''' <summary>
    ''' The three type slots must be filled in order. Using the second or third without the first,
    ''' or the third without the second, shows an error and cancels the run. An empty first slot or
    ''' any other exception returns empty, which leaves the query with no type filter.
    ''' </summary>
    Private Function BuildTypeFilter() As String
        Try
            Dim firstType As String = String.Empty
            Dim secondType As String = String.Empty
            Dim thirdType As String = String.Empty
            Dim filter As String

            ' Each slot is mapped through GetInvoiceTypeCode. For example, first = goods, second =
            ' empty and third = self-invoice trips the second check below and cancels.
            firstType = GetInvoiceTypeCode(FirstFilterCombo)
            secondType = GetInvoiceTypeCode(SecondFilterCombo)
            thirdType = GetInvoiceTypeCode(ThirdFilterCombo)

            If (secondType.Length > 0 Or thirdType.Length > 0) And firstType.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If thirdType.Length > 0 And secondType.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If firstType.Length > 0 Then
                ' The include checkbox chooses between two fragments placed after the type code.
                filter = "" & firstType & IIf(FirstIncludeCheck.Checked, "", "")
            Else
                Return String.Empty
            End If

            If secondType.Length > 0 Then filter += "" & secondType & IIf(SecondIncludeCheck.Checked, "", "")
            If thirdType.Length > 0 Then filter += "" & thirdType & IIf(ThirdIncludeCheck.Checked, "", "")

            Return filter
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Matches the combo's translated text against each translated label and returns the
    ''' untranslated code. In this code only the first two labels give a non-empty result; the other
    ''' four return the same value as Case Else, so BuildTypeFilter treats them like an empty slot.
    ''' </summary>
    Private Function GetInvoiceTypeCode(ByVal combo As ComboBoxEdit) As String
        Select Case combo.EditValue
            Case TranslationModule.Translate("FATTURA DI BENI")
                Return "FATTURA DI BENI"
            Case TranslationModule.Translate("AUTO FATTURE")
                Return "AUTO FATTURE"
            Case TranslationModule.Translate("FATTURA DI SERVIZI")
                Return ""
            Case TranslationModule.Translate("PRIMA NOTA")
                Return ""
            Case TranslationModule.Translate("FATTURE STATISTICHE")
                Return ""
            Case TranslationModule.Translate("NOTE DI CREDITO")
                Return ""
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Each include checkbox refreshes its own label through AppHelper.UpdateCheckLabel whenever
    ''' its value changes.
    ''' </summary>
    Private Sub FirstIncludeCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstIncludeCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstIncludeCheck)
    End Sub

    Private Sub SecondIncludeCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondIncludeCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondIncludeCheck)
    End Sub

    Private Sub ThirdIncludeCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdIncludeCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdIncludeCheck)
    End Sub

    ''' <summary>
    ''' Always re-queries both dates, even when the form was opened with caller editors. The type
    ''' combos, the include checks and the picker state are left as they are.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        SetDefaultStartDate()
        SetDefaultEndDate()
        PrimaryMultiSelect.CheckAll()
        SecondaryMultiSelect.CheckAll()

        AutoSelectCheck.Checked = True
    End Sub

    ''' <summary>
    ''' Counts the checked items as the number of comma-separated entries in EditValue; for example,
    ''' "3, 7, 9" gives 3, and an empty value gives 0. Any conversion error is swallowed, and the
    ''' label keeps its previous text.
    ''' </summary>
    Private Sub PrimaryMultiSelect_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrimaryMultiSelect.EditValueChanged
        Try
            Dim totalCountedCheck As Short
            If PrimaryMultiSelect.EditValue = String.Empty Then totalCountedCheck = 0 Else totalCountedCheck = CShort(PrimaryMultiSelect.EditValue.ToString.Split(","c).Length)

            PrimaryCountLabel.Text = String.Format("{0} {1}", TranslationModule.Translate("Selezionati: 0"), totalCountedCheck)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same count for the second list, shown in its own label.
    ''' </summary>
    Private Sub SecondaryMultiSelect_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondaryMultiSelect.EditValueChanged
        Try
            Dim totalCountedCheck As Short
            If SecondaryMultiSelect.EditValue = String.Empty Then totalCountedCheck = 0 Else totalCountedCheck = CShort(SecondaryMultiSelect.EditValue.ToString.Split(","c).Length)

            SecondaryCountLabel.Text = String.Format("{0} {1}", TranslationModule.Translate("Selezionati: 0"), totalCountedCheck)
        Catch
        End Try
    End Sub

    Private Sub PickerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PickerButton.Click
        ' PickerButton itself is passed to the selector, so any change to its Tag or TabIndex,
        ' which the builders read, comes from that form.
        Dim oForm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PickerButton, TranslationModule.Translate("Staca questa opzione per selezionare un range temporale"))
        ' Owning the selector ties it to this form's z-order while it runs modally; it is released once closed.
        MyBase.AddOwnedForm(oForm)
        oForm.ShowDialog()
        MyBase.RemoveOwnedForm(oForm)
        ' Disposed here because a form shown with ShowDialog is not disposed when it closes.
        oForm.Dispose()
    End Sub

    Private Sub CommentMenuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentMenuButton.Click
        ' The chosen file path becomes the layout that PreviewButton_Click loads.
        Me.CommentTextBox.Text = AppHelper.BrowseForFilteredFile("cl_file_tra", Me.CommentTextBox.Text, False, "cl_double_quote", String.Empty)
    End Sub

    Private Sub QueryPreviewButton_Click(sender As Object, e As EventArgs) Handles QueryPreviewButton.Click
        Try
            ' An already open owned window with this name is brought forward. Only when
            ' ActivateOwnedForm returns False is a new non-modal PageLinkForm built from the
            ' cheque-printing filter.
            If Not FormLauncher.ActivateOwnedForm(Me, "tr_fatturazione_elettronica_revoca") Then
                Dim ReportForm As New PageLinkForm(dlf_CreateChequePrintingString(), "ZCLS_REVOKED_INVOICES", TranslationModule.Translate("cl_force_no_prompt"))
                ' Owned by this form and shown modelessly, so it is not disposed here.
                MyBase.AddOwnedForm(ReportForm)
                ReportForm.Show()
            End If
        Catch exc As Exception
            XtraMessageBox.Show(exc.Message.ToString, TranslationModule.Translate("msg_attenzione"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

End Class
