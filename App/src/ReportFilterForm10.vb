' Lets the user pick items in a checked combo box, a value range and up to two sort columns, then
' shows the result as a report preview or in a grid window. Load first checks feature 120 and then
' calls ResetFilters, which fills the controls and reads the range bounds from the database. The
' item count kept in pip_grupy by the EditValueChanged handler feeds AllItemsSelected, and the
' three text builders leave out the item filter when that returns True. The report file name in
' ReportNameEdit is written to the registry on close and read back by ResetFilters under the same
' condition that decides which report branch PreviewButton_Click uses.
Imports Microsoft.Win32

Public NotInheritable Class ReportFilterForm10
    Private selectedItemsText As String
    ''' <summary>
    ''' Number of comma-separated entries in ItemsSelector.EditValue, updated only by
    ''' ItemsSelector_EditValueChanged.
    ''' </summary>
    Private pip_grupy As Integer

    Private Sub ReportFilterForm10_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs even when ReportGroup was hidden, so whatever text the edit holds is stored.
        DataAccess.RegistryStore.SetValue("Pip", Me.ReportNameEdit.Text, RegistryValueKind.String)
    End Sub

    Private Sub ReportFilterForm10_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Shows an error naming feature 120 when it is not allowed. Unhandled errors in the
            ' body become a ten-second alert, and Finally translates the form either way.
            If MainMenuHelper.IsFeatureAllowed(120, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 120 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ResetFilters()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Sub New(Optional selection As String = "")
        InitializeComponent()
        selectedItemsText = selection
    End Sub 'Sub New

    Private Sub ResetFilters()
        Try
            ' The first combo is set to the same translated text as the second Case in
            ' GetSortColumn, so after a reset the order clause has one column and the second combo
            ' adds nothing.
            Me.FirstFilterCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
            Me.SecondFilterCombo.EditValue = String.Empty
            Me.ItemsSelector.Tag = CallerVerifier.GetString2(-1143704327)
            ' The query text is kept in the Tag first and then read back, so the binding call gets
            ' the same value that is stored on the control.
            GridHelper.BindCheckedComboBoxToQuery(Me.ItemsSelector, CStr(Me.ItemsSelector.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ' Setting or checking items changes EditValue, and the handler then updates pip_grupy.
            ' The min and max queries below read that count through AllItemsSelected, so the
            ' selection must be settled before them.
            If selectedItemsText.Length > 0 Then
                Me.ItemsSelector.EditValue = selectedItemsText
            Else
                Me.ItemsSelector.CheckAll()
            End If
            Me.MinValueEdit.EditValue = DataAccess2.ExecuteScalarDecimal(BuildMinValueQuery())
            Me.MaxValueEdit.EditValue = DataAccess2.ExecuteScalarDecimal(BuildMaxValueQuery())

            ' And does not short-circuit, so ActiveFilter(5) is read even when the sentinel check
            ' fails.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = CallerVerifier.GetString2(-1144101506) Then
                Me.ReportNameEdit.Text = CStr(DataAccess.RegistryStore.GetValue("Pip", AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142312884))))
            Else
                Me.ReportGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Exit Sub inside Try still runs Finally, so the cursor is restored.
            If Me.ItemsSelector.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim ds As DataSet
            Dim xtr As DevExpress.XtraReports.UI.XtraReport
            Dim report As SalesReport2
            Dim df As DataTable
            ds = New DataSet
            df = New DataTable
            ' The main data is added first, so it is table 0, which both branches below use as
            ' DataMember. The settings summary is table 1.
            df = DataAccess2.FillDataTable(BuildReportFilter(), CallerVerifier.GetString2(-1144192324))
            ds.Tables.Add(df.Copy)

            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = CallerVerifier.GetString2(-1144101506) Then
                ' When LoadReportLayout returns Nothing, no preview is shown and nothing is
                ' logged.
                xtr = GridHelper.LoadReportLayout(Me.ReportNameEdit.Text, False)
                If xtr IsNot Nothing Then
                    xtr.DataSource = ds
                    xtr.DataMember = ds.Tables(0).TableName
                    TranslationModule.TranslateReport(xtr)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xtr)
                    MainMenuHelper.WriteLog(11, CallerVerifier.GetString2(-1142312919))
                End If
            Else
                report = New SalesReport2
                report.DataSource = ds
                report.DataMember = ds.Tables(0).TableName
                TranslationModule.TranslateReport(report)
                MainMenuHelper.WriteLog(11, CallerVerifier.GetString2(-1142312919))
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow

        End Try
    End Sub

    Private Function BuildReportFilter() As String
        Dim myxiazki As String = String.Empty
        ' An extra fragment, chosen by mode, is added only when AllItemsCheck is unchecked.
        If Me.AllItemsCheck.Checked = False Then

            If DataAccess.IsLocalMode = True Then
                myxiazki = CallerVerifier.GetString2(-1142169900)

            Else

                myxiazki = CallerVerifier.GetString2(-1142173179)
            End If
        End If
        If DataAccess.IsLocalMode = True Then
            ' IIf evaluates both branches, so EditValue is concatenated even when all items are
            ' selected. The result is then discarded. The bounds are widened by 0.01 on each side,
            ' so Min 10.00 and Max 50.00 become 9.99 and 50.01.
            Return CallerVerifier.GetString2(-1142312474) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & ItemsSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144361774) & CallerVerifier.GetString2(-1142183111) & AppHelper.NormalizeDecimalPoint(MinValueEdit.EditValue - 0.01) & CallerVerifier.GetString2(-1142182672) & AppHelper.NormalizeDecimalPoint(MaxValueEdit.EditValue + 0.01) & CallerVerifier.GetString2(-1144155616) & myxiazki & BuildOrderClause()

        Else
            ' In this mode the order clause comes right after the item filter, before the range
            ' and the extra fragment. In local mode it comes last.
            Return CallerVerifier.GetString2(-1142309978) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & ItemsSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & BuildOrderClause() & CallerVerifier.GetString2(-1144157973) & CallerVerifier.GetString2(-1142323853) & AppHelper.NormalizeDecimalPoint(MinValueEdit.EditValue - 0.01) & CallerVerifier.GetString2(-1142170361) & AppHelper.NormalizeDecimalPoint(MaxValueEdit.EditValue + 0.01) & CallerVerifier.GetString2(-1143548900) & myxiazki

        End If
    End Function

    ''' <summary>
    ''' Same item-filter structure as BuildReportFilter, but with no range or ordering. The result
    ''' goes to ExecuteScalarDecimal in ResetFilters.
    ''' </summary>
    Private Function BuildMaxValueQuery() As String
        If DataAccess.IsLocalMode = True Then
            Return CallerVerifier.GetString2(-1142323968) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & ItemsSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144954948)
        Else
            Return CallerVerifier.GetString2(-1142321799) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & ItemsSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144100262)
        End If
    End Function

    Private Function BuildMinValueQuery() As String

        If DataAccess.IsLocalMode = True Then

            Return CallerVerifier.GetString2(-1142319452) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & ItemsSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144954948)
        Else
            Return CallerVerifier.GetString2(-1142317805) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & ItemsSelector.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144100262)
        End If
    End Function

    Private Function BuildOrderClause() As String
        Try
            Dim firstColumn As String = String.Empty
            Dim secondColumn As String = String.Empty
            firstColumn = GetSortColumn(Me.FirstFilterCombo)
            secondColumn = GetSortColumn(Me.SecondFilterCombo)
            ' A second column without a first one cancels the whole action. With a first column
            ' and an empty second one, the clause has a single column.
            If secondColumn.Length > 0 And firstColumn.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            Dim clause As String
            If firstColumn.Length > 0 Then
                ' The check box only picks which of two suffix fragments follows the column.
                clause = CallerVerifier.GetString2(-1144148638) & firstColumn & IIf(Me.FirstFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If
            If secondColumn.Length > 0 Then
                clause += CallerVerifier.GetString2(-1144066343) & secondColumn & IIf(Me.SecondFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If
            Return clause
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Compares the combo value with translated display texts, so it only matches values set in the
    ''' current language. Unknown or empty values give an empty string, which BuildOrderClause
    ''' treats as no column.
    ''' </summary>
    Private Function GetSortColumn(combo As DevExpress.XtraEditors.ComboBoxEdit) As String
        If DataAccess.IsLocalMode Then
            Select Case combo.EditValue
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                    Return CallerVerifier.GetString2(-1142528417)
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
                    Return CallerVerifier.GetString2(-1142528500)
                Case Else
                    Return String.Empty
            End Select
        Else
            Select Case combo.EditValue
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                    Return CallerVerifier.GetString2(-1144967604)
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
                    Return CallerVerifier.GetString2(-1142528029)
                Case Else
                    Return String.Empty
            End Select
        End If
    End Function

    Private Sub ItemsSelector_EditValueChanged(sender As Object, e As EventArgs) Handles ItemsSelector.EditValueChanged
        Try
            Dim iko As Integer

            If ItemsSelector.EditValue = String.Empty Then
                iko = 0
            Else
                ' Counts entries by commas, so "A, B, C" gives 3 and an empty value gives 0.
                iko = ItemsSelector.EditValue.ToString.Split(","c).Length
            End If
            pip_grupy = iko

            Me.SelectionLabel.Text = String.Format("{0} [{1}]", TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), iko)

            ' Errors in this handler are ignored, which leaves pip_grupy at its previous value.
            Me.ItemsSelector.RefreshEditValue()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With 5 items in the list and 5 checked, this returns True and the builders omit the item
    ''' filter. Any other count keeps the filter.
    ''' </summary>
    Private Function AllItemsSelected() As Boolean
        If Me.ItemsSelector.Properties.Items.Count = pip_grupy Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub ViewerButton_Click(sender As Object, e As EventArgs) Handles ViewerButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.ItemsSelector.EditValue.ToString.Length = 0 Then
                MsgBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), MsgBoxStyle.Critical, CallerVerifier.GetString2(-1144101147))
                Exit Sub
            End If
            ' The filter is built and stored in DataAccess.BaseUrl even when an existing grid
            ' window is only brought forward.
            DataAccess.BaseUrl = BuildReportFilter()
            Dim czysta As New List(Of String)
            Dim czystb As New List(Of String)
            czysta.Add(CallerVerifier.GetString2(-1144496568))
            czystb.Add(CallerVerifier.GetString2(-1144101327))
            ' A new GridForm8 is created only when ActivateOwnedForm returns False. It is owned by
            ' this form and shown without blocking it.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                Dim fg As New GridForm8(DataAccess.BaseUrl, TranslationModule.Translate(CallerVerifier.GetString2(-1144358674)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, czysta, czystb, Nothing, Nothing, Nothing)
                Me.AddOwnedForm(fg)
                fg.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub FirstFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstFilterCheck)
    End Sub

    Private Sub SecondFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ResetFilters()
    End Sub

    Private Sub PickerButton_Click(sender As Object, e As EventArgs) Handles PickerButton.Click
        Dim hjk As RowPickerForm2
        ' The picker receives ItemsSelector itself, so any selection it makes is applied to that
        ' control directly.
        hjk = New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Me.ItemsSelector, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(hjk)
        hjk.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        hjk.Dispose()

    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' The current name is passed in, and the edit is overwritten with whatever the browse
        ' helper returns.
        Me.ReportNameEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), Me.ReportNameEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

End Class
