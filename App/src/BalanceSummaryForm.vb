' Shows a balance summary for one record. On load it reads several decimal totals by record ID,
' derives balance rows from them, and fills a detail grid with per-row amounts plus an optional
' total row. The buttons open related forms as owned forms of this one, bringing back an existing
' instance when FormLauncher.ActivateOwnedForm finds one; other buttons print the grid, send a
' notice or upload the record. The record ID and caption given to the constructor are the only
' inputs, and every query puts the ID between fixed strings from CallerVerifier.GetString2.
' DataAccess.ControlTypeName holds query text for both the load handler and LoadGridData, and each
' overwrites it.
Imports DevExpress.XtraEditors

Public NotInheritable Class BalanceSummaryForm
    ''' <summary>
    ''' Record key used in every query and passed to each child form. Click handlers treat 0 as "no
    ''' record".
    ''' </summary>
    Dim ID As Integer
    ''' <summary>
    ''' Caption text appended to this form's title and to the titles of the editor forms opened by
    ''' OpenAzw and OpenAph.
    ''' </summary>
    Dim SS As String
    ''' <summary>
    ''' Set once during Load and read only to decide the two button texts. The click handlers run
    ''' the same query again instead of reading this field.
    ''' </summary>
    Private m_isPass As Boolean

    ''' <summary>
    ''' Stores the key and caption only. Nothing is queried until the Load event fires.
    ''' </summary>
    Public Sub New(recordId As Integer, caption As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ID = recordId
        SS = caption
    End Sub

    Private Sub BalanceSummaryForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both conditions are evaluated because the code uses And rather than AndAlso. When
            ' the sentinel equals 784512 and the character matches, an error message is shown and
            ' the form is asked to close.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' When the first code character matches, OpenAgx and OpenAtn are hidden.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                OpenAgxButton.Visible = False
                OpenAtnButton.Visible = False
            End If
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144828097)) & SS

            ' The same boolean query runs again in both OpenAgx and OpenAtn click handlers. A true
            ' result here only changes those buttons' texts.
            m_isPass = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1144828138) & CStr(ID) & CallerVerifier.GetString2(-1144100262))

            If m_isPass Then
                OpenAgxButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144309350))
                OpenAtnButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144827681))
            End If

            ' Runs before the scalar queries below, so its use of DataAccess.ControlTypeName is
            ' finished before that field is reused here.
            LoadGridData()
            ' All six masks share one prefix followed by FormLauncher.DiscountPrecision, so these
            ' editors show that many decimals. The grid columns stay fixed at 2.
            IncomingRow2.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.DiscountPrecision.ToString()
            OutgoingRow2.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.DiscountPrecision.ToString()
            BalanceRow2.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.DiscountPrecision.ToString()
            IncomingRow3.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.DiscountPrecision.ToString()
            OutgoingRow3.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.DiscountPrecision.ToString()
            BalanceRow3.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.DiscountPrecision.ToString()

            ' Each total is written as Text and later read back through EditValue. The balance
            ' arithmetic below depends on the editor turning that text into a numeric value.
            IncomingRow1.Text = CStr(DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144827722) & ID.ToString() & CallerVerifier.GetString2(-1144100262)))
            OutgoingRow1.Text = CStr(DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144827803) & ID.ToString() & CallerVerifier.GetString2(-1144100262)))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144827861) & ID.ToString() & CallerVerifier.GetString2(-1144100262)
            OutgoingRow2.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144827561) & ID.ToString() & CallerVerifier.GetString2(-1144827313)
            IncomingRow2.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144827336) & ID.ToString() & CallerVerifier.GetString2(-1144100262)
            OutgoingRow3.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144827077) & ID.ToString() & CallerVerifier.GetString2(-1144826788)
            IncomingRow3.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
            ' Worked case: incoming/outgoing of 100/40, 30/10 and 50/20 for rows 1 to 3 give
            ' Balance1 = 60, Balance2 = 30 - 10 + 60 = 80 (it carries Balance1 forward), and
            ' Balance3 = 30.
            BalanceRow1.EditValue = IncomingRow1.EditValue - OutgoingRow1.EditValue
            BalanceRow2.EditValue = IncomingRow2.EditValue - OutgoingRow2.EditValue + BalanceRow1.EditValue
            BalanceRow3.EditValue = IncomingRow3.EditValue - OutgoingRow3.EditValue
            ' Row 4 starts from Balance2 and subtracts Outgoing3. In the example that is 80 - 20 =
            ' 60.
            IncomingRow4.EditValue = BalanceRow2.EditValue
            OutgoingRow4.EditValue = OutgoingRow3.EditValue
            BalanceRow4.EditValue = IncomingRow4.EditValue - OutgoingRow4.EditValue
            ' Row 5 adds rather than subtracts: Balance4 plus Incoming3, which is 60 + 50 = 110 in
            ' the example.
            IncomingRow5.EditValue = BalanceRow4.EditValue
            OutgoingRow5.EditValue = IncomingRow3.EditValue
            BalanceRow5.EditValue = IncomingRow5.EditValue + OutgoingRow5.EditValue
        Catch ex As Exception
            ' Any failure above, whether in a query or in the arithmetic, ends up here. The totals
            ' filled in before the failure stay on screen.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not the try block succeeded. The SummaryAmount query sits outside
            ' the Catch, so an exception from it leaves the Load handler.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

            ' Same query that SyncButton_Click uses to refresh the amount after sending a notice.
            SummaryAmount.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) & ID.ToString() & CallerVerifier.GetString2(-1144100262))
        End Try
    End Sub

    ''' <summary>
    ''' Builds the detail grid's table. A decimal column is added, each row is filled from
    ''' ExportHelper.FetchPairAmount, and a total row is appended when the record's total amount is
    ''' nonzero. Errors are shown as a timed alert, and the grid is then left unbound.
    ''' </summary>
    Private Sub LoadGridData()

        Try

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144826877) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144153610), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144826478) & ID.ToString() & CallerVerifier.GetString2(-1144100262)
            Dim data As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
            ' Adds the computed amount column. It is not part of the query result, so each row
            ' must be filled in the loop below.
            DataAccess.AddDecimalColumn(data, CallerVerifier.GetString2(-1144826158), True, String.Empty, Decimal.Zero, -1)

            For Each row As DataRow In data.Rows
                row.BeginEdit()
                ' Looks up the amount for each pair of the record ID and this row's key column,
                ' converted to Integer. A null key makes CInt throw, which jumps to the Catch and
                ' skips binding.
                row(CallerVerifier.GetString2(-1144826158)) = ExportHelper.FetchPairAmount(ID, CInt(row(CallerVerifier.GetString2(-1144826239))))
                row.EndEdit()
            Next

            ' When the total is 0, no extra row is added. Otherwise a row is appended with both
            ' key columns set to 0, a fixed label, and the total in the computed column.
            Dim currentPrice As Decimal = ExportHelper.FetchTotalAmount(ID)
            If currentPrice <> 0 Then
                Dim newRow As DataRow = data.NewRow()
                newRow(CallerVerifier.GetString2(-1144101327)) = 0
                newRow(CallerVerifier.GetString2(-1144826239)) = 0
                newRow(CallerVerifier.GetString2(-1144149968)) = CallerVerifier.GetString2(-1144826221)
                newRow(CallerVerifier.GetString2(-1144826158)) = currentPrice
                data.Rows.Add(newRow)
            End If

            ' Captions, visibility and widths can only be set after binding, because that is when
            ' the view creates its columns.
            DetailGrid.DataSource = data
            DetailView.Columns(CallerVerifier.GetString2(-1144249026)).Caption = CallerVerifier.GetString2(-1144828605)
            DetailView.Columns(CallerVerifier.GetString2(-1144826158)).Caption = CallerVerifier.GetString2(-1144357670)
            ' Both key columns, including the 0 keys of the appended total row, are hidden from
            ' the user.
            DetailView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DetailView.Columns(CallerVerifier.GetString2(-1144826239)).Visible = False
            DetailView.Columns(CallerVerifier.GetString2(-1144149968)).Width = 100
            DetailView.Columns(CallerVerifier.GetString2(-1144249026)).Width = 90
            DetailView.Columns(CallerVerifier.GetString2(-1144826158)).Width = 80

            ' The query's amount column and the computed column each get two decimals and a footer
            ' summary.
            GridHelper.FormatNumericColumnDecimals(DetailView, CallerVerifier.GetString2(-1144249026), 2)
            GridHelper.AddFooterSummary(DetailView, CallerVerifier.GetString2(-1144249026), String.Empty, 2)
            GridHelper.FormatNumericColumnDecimals(DetailView, CallerVerifier.GetString2(-1144826158), 2)
            GridHelper.AddFooterSummary(DetailView, CallerVerifier.GetString2(-1144826158), String.Empty, 2)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the wait form, sends the notice for this record, then refreshes SummaryAmount with the
    ''' same query used at load. Finally closes the wait form on success or failure.
    ''' </summary>
    Private Sub SyncButton_Click(sender As Object, e As EventArgs) Handles SyncButton.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ExportHelper.SendNotice(ID)
            SummaryAmount.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) & ID.ToString() & CallerVerifier.GetString2(-1144100262))
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Exits when ID is 0. Otherwise the target form opens only when either boolean check on the
    ''' record is true, and the first check's result is also passed to the new form.
    ''' </summary>
    Private Sub OpenAgxButton_Click(sender As Object, e As EventArgs) Handles OpenAgxButton.Click
        Try

            If ID = 0 Then
                Exit Sub
            End If

            Dim bl As Boolean = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1144828138) & CStr(ID) & CallerVerifier.GetString2(-1144100262))
            ' Both queries run because the code uses And. The error message appears only when both
            ' return false.
            If Not DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1144826296) & CStr(ID) & CallerVerifier.GetString2(-1144100262)) And Not bl Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144826318)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A new SummaryGridForm is made only when no existing owned form under that name is
            ' activated. Adding it as an owned form ties it to this form.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144825951)) Then
                Dim fr As SummaryGridForm = New SummaryGridForm(ID, bl)
                Me.AddOwnedForm(fr)
                fr.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Same gate and open pattern as OpenAgx, but it opens RecordGridForm34 under its own name.
    ''' </summary>
    Private Sub OpenAtnButton_Click(sender As Object, e As EventArgs) Handles OpenAtnButton.Click
        Try

            If ID = 0 Then
                Exit Sub
            End If

            Dim bl As Boolean = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1144828138) & CStr(ID) & CallerVerifier.GetString2(-1144100262))
            If Not DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1144826296) & CStr(ID) & CallerVerifier.GetString2(-1144100262)) And Not bl Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144826318)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144825969)) Then
                Dim fr As RecordGridForm34 = New RecordGridForm34(ID, bl)
                Me.AddOwnedForm(fr)
                fr.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' The gate is an integer query. A result of 0 shows an error and stops, and any other value
    ''' opens or activates a ReportForm for the record.
    ''' </summary>
    Private Sub OpenAblButton_Click(sender As Object, e As EventArgs) Handles OpenAblButton.Click
        Try

            If ID = 0 Then
                Exit Sub
            End If

            Dim bl As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144315160) & CStr(ID) & CallerVerifier.GetString2(-1144100262))
            If bl = 0 Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315435)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144825962)) Then
                Dim fr As ReportForm = New ReportForm(ID)
                Me.AddOwnedForm(fr)
                fr.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Previews only the detail grid view. The summary editors are not part of the printout.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        DetailView.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' Uses ID &gt; 0 rather than the ID = 0 check used above, so negative IDs are also skipped.
    ''' The editor gets two fixed strings, a translated title joined to SS, and the ID as text.
    ''' </summary>
    Private Sub OpenAzwButton_Click(sender As Object, e As EventArgs) Handles OpenAzwButton.Click
        Try
            If ID > 0 Then

                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208916)) Then
                    Dim fr As RecordEditorForm12 = New RecordEditorForm12(CallerVerifier.GetString2(-1144208950), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144826037)) & CallerVerifier.GetString2(-1144118488) & SS, CStr(ID), True, True, True, Nothing)

                    Me.AddOwnedForm(fr)
                    fr.Show()
                End If

            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Uploads the record with type 1 when the ID is positive. There is no Try here, so an upload
    ''' failure propagates out of the click handler.
    ''' </summary>
    Private Sub MarkButton_Click(sender As Object, e As EventArgs) Handles MarkButton.Click
        If ID > 0 Then
            RemoteSync.UploadByType(ID, 1)

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as OpenAzw with the same first two arguments, but it opens GridEditForm3 with a
    ''' different translated title.
    ''' </summary>
    Private Sub OpenAphButton_Click(sender As Object, e As EventArgs) Handles OpenAphButton.Click
        Try

            If ID > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207561)) Then

                    Dim fr As GridEditForm3 = New GridEditForm3(CallerVerifier.GetString2(-1144208950), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144231530)) & CallerVerifier.GetString2(-1144118488) & SS, CStr(ID), True, True, True, Nothing)
                    Me.AddOwnedForm(fr)
                    fr.Show()
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
