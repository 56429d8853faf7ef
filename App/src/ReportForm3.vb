' Lets the user limit the work to an order number and a delivery number, shows row counts for that
' choice, and then either runs updates over the data or builds a master-detail DataSet for a print
' preview. The two choice buttons hold the state: each button's Tag holds either a fixed number or
' an empty string, and the filter builders add a condition only for a non-empty Tag. Load sets
' both Tags and captions. After load, each selector dialog, refresh and run recomputes the status
' and run-button captions from those Tags. RunReport uses DataAccess.IsDirty to choose between one
' set-based statement and a row-by-row loop. OkButton_Click passes CreateDatasetMdr's tables to
' either a layout file or the built-in report.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportForm3
    ''' <summary>
    ''' Set only by the constructor and read only in Load. A value above 0 fixes the matching
    ''' button's Tag. 0, the default, leaves that choice open and makes Load show a count instead.
    ''' </summary>
    Private _OrderNo As Integer
    Private _DeliveryNo As Integer
    Dim _Process1Dataset As DataSet
    Private Property Process1DataSet() As DataSet
        Set(value As DataSet)
            _Process1Dataset = value
        End Set
        Get
            Return _Process1Dataset
        End Get
    End Property

    ''' <summary>
    ''' Both numbers are optional and default to 0, which Load treats as "no fixed value".
    ''' </summary>
    Public Sub New(Optional ByVal _OrderNo As Integer = 0, Optional ByVal _DeliveryNo As Integer = 0)

        InitializeComponent()
        ' The parameters have the same names as the fields, so Me. is what makes these two lines
        ' write the fields. Without it, each parameter would be assigned to itself and the fields
        ' would stay 0.
        Me._OrderNo = _OrderNo
        Me._DeliveryNo = _DeliveryNo
    End Sub

    Private Sub FirstChoiceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstChoiceButton.Click
        ' The selector gets FirstChoiceButton itself and the literal caption. Because ShowDialog
        ' blocks, the two caption updates below run only after the dialog closes. Any change made
        ' to the button's Tag while the dialog was open therefore shows up in the recomputed
        ' counts.
        Dim _List1ControlsForm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, FirstChoiceButton, "Yükleme Listesi Notları")

        ' The dialog is owned by this form for the time it is shown. The same pattern is used for
        ' the second selector.
        Me.AddOwnedForm(_List1ControlsForm)
        _List1ControlsForm.ShowDialog()
        UpdateStatusText()
        UpdateRunButtonText()
    End Sub

    Private Sub SecondChoiceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondChoiceButton.Click
        ' Mirrors FirstChoiceButton_Click for the delivery side. This uses SelectionForm3, gets
        ' SecondChoiceButton, and recomputes both captions after the dialog closes.
        Dim _List2ControlsForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, SecondChoiceButton, "Palet Etiketi Notları", Nothing)
        Me.AddOwnedForm(_List2ControlsForm)
        _List2ControlsForm.ShowDialog()
        UpdateStatusText()
        UpdateRunButtonText()
    End Sub

    ''' <summary>
    ''' Changes no Tag. It only reruns the count queries behind the status and run-button captions,
    ''' so their numbers reflect the data as it is now.
    ''' </summary>
    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        UpdateStatusText()
        UpdateRunButtonText()
    End Sub

    Private Sub ReportForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PeriodEdit's text later reaches the SQL built by RunReport and RunReportRowByRow,
            ' passed through NormalizeDecimalPoint. The mask is applied first, before any query in
            ' this method can throw and skip the remaining steps.
            GridHelper.ApplyNumericMask(PeriodEdit, 2, 2)
            ' With a fixed order number, the Tag becomes that number and the caption gets a fixed
            ' suffix instead of a count. Without one, the caption shows the result of the count
            ' query, and the Tag is set to the empty string that every filter builder reads as "no
            ' condition".
            If _OrderNo > 0 Then
                FirstChoiceButton.Text = TranslationModule.Translate("Yükleme Listesi Notları") & CallerVerifier.GetString2(-1144841590)
                FirstChoiceButton.Tag = _OrderNo
                FirstChoiceButton.TabIndex = 1
            Else
                ' ControlTypeName is shared text. It is assigned directly before the
                ' ExecuteScalarInt call on the next line, which reads it. This order query
                ' includes DataAccess.ConfigFileName.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144807755) & DataAccess.ConfigFileName

                FirstChoiceButton.Text = TranslationModule.Translate("Yükleme Listesi Notları") & CallerVerifier.GetString2(-1144066716) & CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) & CallerVerifier.GetString2(-1144100262)
                FirstChoiceButton.Tag = String.Empty
                FirstChoiceButton.TabIndex = 0
            End If

            ' The same pattern as the order block, for the delivery number and SecondChoiceButton.
            If _DeliveryNo > 0 Then
                SecondChoiceButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144046671)) & CallerVerifier.GetString2(-1144841590)
                SecondChoiceButton.Tag = _DeliveryNo
                SecondChoiceButton.TabIndex = 1
            Else
                ' Unlike the order count, this count query is built from a single string, without
                ' ConfigFileName.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144918926)

                SecondChoiceButton.Text = TranslationModule.Translate("Palet Etiketi Notları") & CallerVerifier.GetString2(-1144066716) & CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) & CallerVerifier.GetString2(-1144100262)
                SecondChoiceButton.Tag = String.Empty
                SecondChoiceButton.TabIndex = 0
            End If

            ' And evaluates both sides. Only when both conditions hold does ReportNameEdit get a
            ' default path built from the user name. Otherwise the whole ReportGroup is hidden.
            ' OkButton_Click makes its own test of the same two values when it chooses which
            ' report to preview.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                ReportNameEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1143852261))
            Else
                ReportGroup.Visible = False
            End If
        Catch ex As Exception
            ' A load error is shown as a 10 000 ms timed alert, and the form stays open with
            ' whatever was set before the error.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' These calls are in Finally, so the form is translated and both captions are filled
            ' even when a query above fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            UpdateStatusText()
            UpdateRunButtonText()
        End Try
    End Sub

    ''' <summary>
    ''' The button is disabled while the run and the caption updates execute, and Finally turns it
    ''' back on even when something throws. The empty Catch discards errors, and RunReport already
    ''' reports its own.
    ''' </summary>
    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        Try
            Me.RunButton.Enabled = False
            RunReport()
            UpdateStatusText()
            UpdateRunButtonText()
        Catch
        Finally
            Me.RunButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds the Tag filter and, when IsDirty is set, shows the resulting count on the run button.
    ''' RunReport builds the same filter from the same strings. Keeping the two in step keeps the
    ''' caption's count query and the run's statement on the same condition.
    ''' </summary>
    Public Sub UpdateRunButtonText()
        Try
            Dim whereOrderNo As String = String.Empty

            ' The Tag values are put into the text exactly as they are. Example: Tag 17 on
            ' FirstChoiceButton and an empty Tag on SecondChoiceButton give the first condition
            ' with 17 and its closing text, and that result is then wrapped by the prefix and
            ' suffix below.
            If FirstChoiceButton.Tag.ToString.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851801) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            If SecondChoiceButton.Tag.ToString.Length > 0 Then
                ' The connector is inserted only when both Tags are set, so a single condition
                ' never starts or ends with it.
                If whereOrderNo.Length > 0 Then
                    whereOrderNo = whereOrderNo & CallerVerifier.GetString2(-1144461672)
                End If
                whereOrderNo += CallerVerifier.GetString2(-1143851825) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            ' With both Tags empty, whereOrderNo stays empty and the count query gets no extra
            ' text at all.
            If whereOrderNo.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851824) & whereOrderNo & CallerVerifier.GetString2(-1144100262)
            End If

            ' The count appears on the button only when IsDirty is set. That is the same flag
            ' RunReport uses to take the set-based ExecuteNonQueryReport path.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143851869) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144219520) & whereOrderNo & CallerVerifier.GetString2(-1144198236)
                RunButton.Text = TranslationModule.Translate("Rapor Önizleme") & CallerVerifier.GetString2(-1144066716) & CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) & CallerVerifier.GetString2(-1144100262)
            Else
                RunButton.Text = TranslationModule.Translate("Rapor Önizleme")
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143851564) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' RunReport builds the same filter as UpdateRunButtonText. Only the set-based path uses it,
    ''' and the row-by-row path builds its own filters.
    ''' </summary>
    Public Sub RunReport()
        Try
            Dim whereOrderNo As String = String.Empty

            If FirstChoiceButton.Tag.ToString.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851801) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            If SecondChoiceButton.Tag.ToString.Length > 0 Then
                If whereOrderNo.Length > 0 Then
                    whereOrderNo = whereOrderNo & CallerVerifier.GetString2(-1144461672)
                End If
                whereOrderNo += CallerVerifier.GetString2(-1143851825) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            If whereOrderNo.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851824) & whereOrderNo & CallerVerifier.GetString2(-1144100262)
            End If

            ' The wait form opens before either path. RunReportRowByRow closes it itself before
            ' showing its summary or error box. The Finally below closes it for the set-based path
            ' and for errors caught here.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If DataAccess.IsDirty Then
                ' PeriodEdit's text is normalized by NormalizeDecimalPoint before it is put into
                ' the statement. The filter built above is added near the end of the statement
                ' text.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143851616) & AppHelper.NormalizeDecimalPoint(PeriodEdit.Text) & CallerVerifier.GetString2(-1143851706) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144219520) & whereOrderNo & CallerVerifier.GetString2(-1144198236)
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, True)
            Else
                ' This path does not use the whereOrderNo built above.
                RunReportRowByRow()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143851564) & ex.Message.ToString, 10000)
        Finally
            ' The refresh is in Finally, so an open DataGridForm19 is reloaded after every run
            ' attempt, whether it succeeded or failed. When no such form is registered, the
            ' refresh is skipped.
            If ServiceRegistry.GetDataGridForm19() IsNot Nothing Then
                ServiceRegistry.GetDataGridForm19().RefreshGridData(Nothing, Nothing)
            End If
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Runs one statement for every pair of a header row and a line row. Header rows are filtered
    ''' by the delivery Tag only. Line rows are filtered by the order Tag together with
    ''' ConfigFileName.
    ''' </summary>
    Private Sub RunReportRowByRow()
        Dim whereOrderNo As String
        Dim headerTable As DataTable
        Dim lineTable As DataTable
        Dim totalAffected As Integer
        Dim affected As Integer
        Try
            totalAffected = 0
            whereOrderNo = String.Empty
            ' Only SecondChoiceButton's Tag affects the header query. FirstChoiceButton's Tag
            ' affects only the line query further down.
            If SecondChoiceButton.Tag.ToString.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851393) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If

            headerTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143851456) & whereOrderNo, CallerVerifier.GetString2(-1144368560))

            ' A Nothing result is treated as failure: the user sees a message and nothing is
            ' updated. The wait form is still open at that point and is closed later by
            ' RunReport's Finally.
            If headerTable Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144919150)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' whereOrderNo is reused for the line filter. ConfigFileName is part of both branches,
            ' so the line query always carries it, whether or not an order number is set.
            whereOrderNo = String.Empty
            If FirstChoiceButton.Tag.ToString.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851393) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1143851488) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144051193)
            Else
                whereOrderNo = CallerVerifier.GetString2(-1143851509) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)
            End If

            lineTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143851490) & whereOrderNo, CallerVerifier.GetString2(-1143015324))

            If lineTable Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788837)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ' There is one progress step per pair. For example, 4 header rows and 25 line rows
            ' give a maximum of 100. If either table is empty, the maximum is 0, no statement
            ' runs, and the summary reports 0.
            Dim maximum As Integer = headerTable.Rows.Count * lineTable.Rows.Count
            ProgressBar.Properties.Maximum = maximum
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            For Each headerRow As DataRow In headerTable.Rows
                Dim updateSql As String
                For Each lineRow As DataRow In lineTable.Rows
                    ProgressBar.PerformStep()
                    ' The loop runs on the UI thread and does not yield, so Update forces the bar
                    ' to repaint after each step.
                    ProgressBar.Update()
                    ' Each statement is built from the line id, the header id and the normalized
                    ' PeriodEdit value, in that order.
                    updateSql = CallerVerifier.GetString2(-1143851011) & lineRow(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144066343) & headerRow(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(PeriodEdit.Text) & CallerVerifier.GetString2(-1144100262)
                    ' Each pair has its own Try, so a failing statement is shown as a timed alert
                    ' and the loop goes on with the next pair.
                    Try
                        ' affected is reset before each call, so a count left over from the
                        ' previous pair cannot be added again when this call fails before setting
                        ' it.
                        affected = 0
                        DataAccess2.ExecuteNonQueryWithProgress(updateSql, String.Empty, affected, 30)
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    End Try
                    totalAffected = totalAffected + affected
                Next
            Next

            headerTable = Nothing
            lineTable = Nothing
            ' The wait form is closed before the summary, so the summary box, showing the summed
            ' affected count, appears with no wait form open.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143846827)), totalAffected), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception
            ' On an unexpected error, the wait form is closed here as well before the error text
            ' is shown.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Counts rows matching the Tag filter and shows the number on StatusButton. It uses its own
    ''' field strings, different from the run filter's, and adds a prefix but no closing text.
    ''' OpenViewer builds the same conditions without the prefix.
    ''' </summary>
    Public Sub UpdateStatusText()
        Try
            Dim whereOrderNo As String = String.Empty
            If FirstChoiceButton.Tag.ToString.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851128) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            If SecondChoiceButton.Tag.ToString.Length > 0 Then
                If whereOrderNo.Length > 0 Then
                    whereOrderNo = whereOrderNo & CallerVerifier.GetString2(-1144461672)
                End If
                whereOrderNo += CallerVerifier.GetString2(-1143851108) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            If whereOrderNo.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1144252861) & whereOrderNo
            End If

            ' This assignment sits directly before the ExecuteScalarInt call that reads the shared
            ' ControlTypeName.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143851162) & whereOrderNo
            StatusButton.Text = TranslationModule.Translate("Yazıcı Ayarlarını Uygula") & CallerVerifier.GetString2(-1144066716) & CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) & CallerVerifier.GetString2(-1144100262)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143851564) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same conditions as UpdateStatusText, but without its prefix, and passes them as
    ''' the last argument when a new DataGridForm19 is created.
    ''' </summary>
    Public Sub OpenViewer()
        Try
            Dim whereOrderNo As String = String.Empty
            If FirstChoiceButton.Tag.ToString.Length > 0 Then
                whereOrderNo = CallerVerifier.GetString2(-1143851128) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            If SecondChoiceButton.Tag.ToString.Length > 0 Then
                If whereOrderNo.Length > 0 Then
                    whereOrderNo = whereOrderNo & CallerVerifier.GetString2(-1144461672)
                End If
                whereOrderNo += CallerVerifier.GetString2(-1143851108) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If

            Try
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' A new grid form is built only when ActivateOwnedForm returns False. Otherwise
                ' the filter built above is not passed anywhere.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207887)) Then
                    Dim gridForm As New DataGridForm19(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0, 0, whereOrderNo)
                    Me.AddOwnedForm(gridForm)
                    ' The grid is shown without blocking and is owned by this form. RunReport
                    ' later refreshes it through ServiceRegistry.
                    gridForm.Show()
                End If
            Finally
                ' The wait form is closed whether the grid was created or not. Errors then reach
                ' the outer Catch and are shown as a timed alert.
                SplashScreenManager.CloseForm(False)
            End Try

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub StatusButton_Click(sender As Object, e As EventArgs) Handles StatusButton.Click
        OpenViewer()
    End Sub

    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        ' HelpButton and ExportButton differ only in which FormLauncher method they call and the
        ' name string they pass.
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        FormLauncher.OpenReportViewer(Me, String.Empty, CallerVerifier.GetString2(-1142995010), String.Empty)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Try
            ' When CodeChars(1) matches, the user sees an error and the method stops before any
            ' query or report work.
            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143851178)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Exit Sub inside Try still runs Finally, so the arrow cursor is restored on the early
            ' exits below as well.
            Me.Cursor = Cursors.WaitCursor

            Dim ds As New DataSet
            ds = CreateDatasetMdr()

            ' OrElse stops before Tables(0) is read when ds is Nothing. CreateDatasetMdr returns
            ' Nothing after it has already shown its own message.
            If ds Is Nothing OrElse ds.Tables(0) Is Nothing Then
                Exit Sub
            End If

            ' The settings summary becomes the third table. Copy() gives a table that belongs to
            ' no DataSet, which Tables.Add requires. The master table stays at index 0.
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy())

            ' The custom layout path is taken only when both conditions hold. If LoadReportLayout
            ' returns Nothing, nothing is previewed and no message is shown.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) <> CallerVerifier.GetString2(-1144101506) Then
                Dim layoutReport As XtraReport = GridHelper.LoadReportLayout(ReportNameEdit.Text, False)
                If layoutReport IsNot Nothing Then
                    layoutReport.DataSource = ds
                    ' DataMember points at table 0, the master table. The detail rows are reached
                    ' through the relation that CreateDatasetMdr adds.
                    layoutReport.DataMember = ds.Tables(0).TableName
                    layoutReport.ShowPreview()
                End If
            Else
                ' The built-in report gets the same DataSet and the same data member as the layout
                ' path.
                Dim report As New InventoryListingReport()
                report.DataSource = ds
                report.DataMember = ds.Tables(0).TableName
                report.ShowPreview()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Runs a header query, a line query and a lookup query, then pairs every header row with every
    ''' line row. Each pair becomes one detail row under its header's master row, with a discount
    ''' worked out per row. For example, 2 headers and 3 lines give 2 master rows and 6 detail rows.
    ''' Any failure is reported to the user and returns Nothing.
    ''' </summary>
    Private Function CreateDatasetMdr() As DataSet
        Dim detailRow As DataRow
        Dim discountText As String
        Dim discountTotal As Decimal
        Dim detailTable As DataTable
        Dim prefixText As String
        Dim headerRow As DataRow
        Dim masterTable As DataTable
        Dim masterRow As DataRow
        Dim combinedFilter As String
        Dim lineRow As DataRow
        Dim resultSet As DataSet
        Try
            Dim sqlText As String
            Dim existingTable As DataTable
            Dim deliveryFilter As String
            Dim headerTable As DataTable
            Dim orderFilter As String
            Dim lineTable As DataTable
            Dim existingValue As Decimal
            Dim rowCounter As Integer = 0

            deliveryFilter = String.Empty
            ' The header query is filtered only by the delivery Tag, as in RunReportRowByRow.
            If SecondChoiceButton.Tag.ToString.Length > 0 Then
                deliveryFilter = CallerVerifier.GetString2(-1143850921) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            End If
            sqlText = CallerVerifier.GetString2(-1143850958) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143850512) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143850543), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143850569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143850604) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143850661), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143850707) & deliveryFilter & CallerVerifier.GetString2(-1143850346)
            headerTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144214960))

            ' A Nothing result stops the build. The caller sees Nothing and shows no report.
            If headerTable Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144919150)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If

            orderFilter = String.Empty
            ' The line filter always carries ConfigFileName, and it carries the order number only
            ' when FirstChoiceButton's Tag is set.
            If FirstChoiceButton.Tag.ToString.Length > 0 Then
                orderFilter = CallerVerifier.GetString2(-1143850384) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1143850414) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144051193)
            Else
                orderFilter = CallerVerifier.GetString2(-1143850446) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)
            End If
            sqlText = CallerVerifier.GetString2(-1143562142) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791252), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143073595) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143164381) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143850478) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143849987) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143850151) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143850181) & orderFilter & CallerVerifier.GetString2(-1143203302)
            lineTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144025244))

            If lineTable Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788837)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If

            ' The filter for the lookup query covers four cases: both Tags set, only the order
            ' Tag, only the delivery Tag, or neither, which gives an empty filter.
            combinedFilter = deliveryFilter
            If FirstChoiceButton.Tag.ToString.Length > 0 Then
                If SecondChoiceButton.Tag.ToString.Length > 0 Then
                    combinedFilter = CallerVerifier.GetString2(-1143850384) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1143849815) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
                Else
                    combinedFilter = CallerVerifier.GetString2(-1143850384) & FirstChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
                End If
            ElseIf SecondChoiceButton.Tag.ToString.Length > 0 Then
                combinedFilter = CallerVerifier.GetString2(-1143850921) & SecondChoiceButton.Tag & CallerVerifier.GetString2(-1144051193)
            Else
                combinedFilter = String.Empty
            End If
            ' These two Replace calls rewrite parts of the filter text. The replacement texts are
            ' the same names that are used as existingTable's two key columns below.
            combinedFilter = combinedFilter.Replace(CallerVerifier.GetString2(-1144197126), CallerVerifier.GetString2(-1144212385))
            combinedFilter = combinedFilter.Replace(CallerVerifier.GetString2(-1143849845), CallerVerifier.GetString2(-1144456678))
            sqlText = CallerVerifier.GetString2(-1143849830) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143849863) & combinedFilter
            existingTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144396546))

            If existingTable Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143849899)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If
            ' The two-column key allows Rows.Find with a pair of values. The Find call below must
            ' pass the header id first and the line id second to match this key order. Setting the
            ' key throws if the result repeats a pair, and the outer Catch then returns Nothing.
            existingTable.PrimaryKey = New DataColumn() {existingTable.Columns(CallerVerifier.GetString2(-1144456678)), existingTable.Columns(CallerVerifier.GetString2(-1144212385))}

            resultSet = New DataSet
            masterTable = New DataTable
            detailTable = New DataTable

            ' The master table's first integer column is the key that the DataRelation later links
            ' to the detail column of the same name.
            masterTable.TableName = CallerVerifier.GetString2(-1144913819)
            DataAccess.AddIntColumn(masterTable, CallerVerifier.GetString2(-1143849530), -1, False, 0, False)
            DataAccess.AddStringColumn(masterTable, CallerVerifier.GetString2(-1144368536), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(masterTable, CallerVerifier.GetString2(-1144046671), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(masterTable, CallerVerifier.GetString2(-1144105847), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(masterTable, CallerVerifier.GetString2(-1144181396), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(masterTable, CallerVerifier.GetString2(-1144228702), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(masterTable, CallerVerifier.GetString2(-1143849518), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(masterTable, CallerVerifier.GetString2(-1144233209), True, String.Empty, 0D, -1)

            detailTable.TableName = CallerVerifier.GetString2(-1144109987)
            ' The detail table holds, for each pair, the parent header id, the line id, text from
            ' the line, the price parts, the net results and the discount text.
            DataAccess.AddIntColumn(detailTable, CallerVerifier.GetString2(-1144101327), -1, True, 0, False)
            DataAccess.AddIntColumn(detailTable, CallerVerifier.GetString2(-1143849530), -1, False, 0, False)
            DataAccess.AddIntColumn(detailTable, CallerVerifier.GetString2(-1144212385), -1, False, 0, False)
            DataAccess.AddStringColumn(detailTable, CallerVerifier.GetString2(-1144212439), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(detailTable, CallerVerifier.GetString2(-1144250686), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1144099950), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1144232732), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849545), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1144232197), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849621), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849656), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849665), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849234), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849251), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849332), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(detailTable, CallerVerifier.GetString2(-1143849375), True, String.Empty, 0D, -1)
            DataAccess.AddStringColumn(detailTable, CallerVerifier.GetString2(-1144211503), False, 0, String.Empty, String.Empty, -1)

            ' These are reset again for each pair inside the loop. Setting them here only gives
            ' them starting values.
            discountTotal = 0D
            discountText = String.Empty
            existingValue = 0D
            prefixText = String.Empty

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            Dim foundRow As DataRow
            ' As in RunReportRowByRow, there is one progress step per header-and-line pair.
            Dim maximum As Integer = headerTable.Rows.Count * lineTable.Rows.Count
            ProgressBar.Properties.Maximum = maximum
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            Dim relation As DataRelation
            Dim parentColumns() As DataColumn
            Dim childColumns() As DataColumn

            For Each headerRow In headerTable.Rows
                masterRow = masterTable.NewRow
                ' The header's id becomes the master key, and the other header columns are copied
                ' across unchanged.
                masterRow(CallerVerifier.GetString2(-1143849530)) = headerRow(CallerVerifier.GetString2(-1144101327))
                masterRow(CallerVerifier.GetString2(-1144368536)) = headerRow(CallerVerifier.GetString2(-1144124964))
                masterRow(CallerVerifier.GetString2(-1144368536)) = headerRow(CallerVerifier.GetString2(-1144124964))
                masterRow(CallerVerifier.GetString2(-1144046671)) = headerRow(CallerVerifier.GetString2(-1144102463))
                masterRow(CallerVerifier.GetString2(-1144105847)) = headerRow(CallerVerifier.GetString2(-1144105847))
                masterRow(CallerVerifier.GetString2(-1144181396)) = headerRow(CallerVerifier.GetString2(-1144181396))
                masterRow(CallerVerifier.GetString2(-1144228702)) = headerRow(CallerVerifier.GetString2(-1144228702))
                masterRow(CallerVerifier.GetString2(-1143849518)) = headerRow(CallerVerifier.GetString2(-1143849518))
                masterRow(CallerVerifier.GetString2(-1144233209)) = headerRow(CallerVerifier.GetString2(-1144233209))
                masterTable.Rows.Add(masterRow)

                ' Every line row is paired with the current header row, so the same lines repeat
                ' under each master row.
                For Each lineRow In lineTable.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    detailRow = detailTable.NewRow
                    ' The detail row's parent link is the header id, and its line column holds the
                    ' line id. These are the same two values later used for the lookup.
                    detailRow(CallerVerifier.GetString2(-1143849530)) = headerRow(CallerVerifier.GetString2(-1144101327))
                    detailRow(CallerVerifier.GetString2(-1144212385)) = lineRow(CallerVerifier.GetString2(-1144101327))
                    detailRow(CallerVerifier.GetString2(-1144212439)) = lineRow(CallerVerifier.GetString2(-1143020910))
                    detailRow(CallerVerifier.GetString2(-1144250686)) = lineRow(CallerVerifier.GetString2(-1144295887))
                    detailRow(CallerVerifier.GetString2(-1144099950)) = lineRow(CallerVerifier.GetString2(-1143998369))
                    detailRow(CallerVerifier.GetString2(-1144232732)) = lineRow(CallerVerifier.GetString2(-1144232732))
                    detailRow(CallerVerifier.GetString2(-1144232197)) = lineRow(CallerVerifier.GetString2(-1144232197))
                    ' From here on, H1, L1, H2 and L2 name the four columns set on this line and
                    ' the next three, in that order: H1 and H2 from the header, L1 and L2 from the
                    ' line. Together with the found value E, set below, they are the parts the
                    ' discount rules combine.
                    detailRow(CallerVerifier.GetString2(-1143849665)) = headerRow(CallerVerifier.GetString2(-1144233209))
                    detailRow(CallerVerifier.GetString2(-1143849251)) = lineRow(CallerVerifier.GetString2(-1143027803))
                    detailRow(CallerVerifier.GetString2(-1143849656)) = headerRow(CallerVerifier.GetString2(-1143849518))
                    detailRow(CallerVerifier.GetString2(-1143849234)) = lineRow(CallerVerifier.GetString2(-1143027865))

                    ' E is reset for each pair. If no lookup row matches, E stays 0.
                    existingValue = 0D
                    Try
                        foundRow = existingTable.Rows.Find(New Object() {headerRow(CallerVerifier.GetString2(-1144101327)), lineRow(CallerVerifier.GetString2(-1144101327))})
                        If foundRow Is Nothing Then
                            existingValue = 0D
                        Else
                            ' CDec throws on a DBNull value. The Catch then shows an alert and
                            ' leaves E at 0.
                            existingValue = CDec(foundRow(CallerVerifier.GetString2(-1143027803)))
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    End Try

                    ' E is stored on the row. The two net columns are set to 0 here and are
                    ' overwritten after the discount rules run.
                    detailRow(CallerVerifier.GetString2(-1143849332)) = existingValue
                    detailRow(CallerVerifier.GetString2(-1143849545)) = 0
                    detailRow(CallerVerifier.GetString2(-1143849621)) = 0

                    ' These are cleared for each pair, so no discount carries over from the
                    ' previous line.
                    prefixText = String.Empty
                    discountText = String.Empty
                    discountTotal = 0D
                    Try
                        ' prefixText is E as text with two decimals plus a suffix. It is built
                        ' only when FirstRowIndex is 6 or more and E is above 0, and only cases 7
                        ' to 12 use it.
                        If Not (FormLauncher.FirstRowIndex < 6) Then
                            If existingValue > 0D Then
                                prefixText = AppHelper.RoundDecimalToText(existingValue, 2) & CallerVerifier.GetString2(-1143849404)
                            End If
                        End If

                        ' FirstRowIndex chooses which of E, H1, L1, H2 and L2 are summed into
                        ' discountTotal. Cases 0 to 5 leave E out and zero it. Cases 7 to 12
                        ' repeat cases 0 to 5 with E added and kept. Case 6 uses E alone. After
                        ' every case except 6, the parts still non-zero on the row are exactly the
                        ' ones counted. Any other index adds nothing, so the total stays 0. Case 0
                        ' counts L2 and H2.
                        If FormLauncher.FirstRowIndex = 0 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849234)) + detailRow(CallerVerifier.GetString2(-1143849656)))
                            discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849413) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                            detailRow(CallerVerifier.GetString2(-1143849332)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849665)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849251)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 1 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849251)) + detailRow(CallerVerifier.GetString2(-1143849665)) + detailRow(CallerVerifier.GetString2(-1143849234)) + detailRow(CallerVerifier.GetString2(-1143849656)))
                            discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143848969) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849006) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849413) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                            detailRow(CallerVerifier.GetString2(-1143849332)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 2 Then
                            If detailRow(CallerVerifier.GetString2(-1143849234)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849251)))
                                discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143849039)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849234)))
                                discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849062)
                                detailRow(CallerVerifier.GetString2(-1143849251)) = 0
                            End If
                            If detailRow(CallerVerifier.GetString2(-1143849656)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849665)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849103)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849656)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                                detailRow(CallerVerifier.GetString2(-1143849665)) = 0
                            End If
                            detailRow(CallerVerifier.GetString2(-1143849332)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 3 Then
                            If detailRow(CallerVerifier.GetString2(-1143849251)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849234)))
                                discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849122)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849251)))
                                discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143849039)
                                detailRow(CallerVerifier.GetString2(-1143849234)) = 0
                            End If
                            If detailRow(CallerVerifier.GetString2(-1143849665)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849656)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849665)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849103)
                                detailRow(CallerVerifier.GetString2(-1143849656)) = 0
                            End If
                            detailRow(CallerVerifier.GetString2(-1143849332)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 4 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849665)) + detailRow(CallerVerifier.GetString2(-1143849656)))
                            discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849006) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849155)
                            detailRow(CallerVerifier.GetString2(-1143849332)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849251)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849234)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 5 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849251)) + detailRow(CallerVerifier.GetString2(-1143849234)))
                            discountText = discountText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143848969) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849122)
                            detailRow(CallerVerifier.GetString2(-1143849332)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849665)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849656)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 6 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849332)))
                            discountText = discountText & AppHelper.RoundDecimalToText(discountTotal, 2) & CallerVerifier.GetString2(-1144228239)
                            detailRow(CallerVerifier.GetString2(-1143849332)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849665)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849656)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849251)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849234)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 7 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849332)) + detailRow(CallerVerifier.GetString2(-1143849234)) + detailRow(CallerVerifier.GetString2(-1143849656)))
                            discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849413) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                            detailRow(CallerVerifier.GetString2(-1143849665)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849251)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 8 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849332)) + detailRow(CallerVerifier.GetString2(-1143849251)) + detailRow(CallerVerifier.GetString2(-1143849665)) + detailRow(CallerVerifier.GetString2(-1143849234)) + detailRow(CallerVerifier.GetString2(-1143849656)))
                            discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143848969) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849006) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849413) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                        ElseIf FormLauncher.FirstRowIndex = 9 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849332)))
                            If detailRow(CallerVerifier.GetString2(-1143849234)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849251)))
                                discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143849039)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849234)))
                                discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849062)
                                detailRow(CallerVerifier.GetString2(-1143849251)) = 0
                            End If
                            If detailRow(CallerVerifier.GetString2(-1143849656)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849665)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849103)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849656)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                                detailRow(CallerVerifier.GetString2(-1143849665)) = 0
                            End If
                        ElseIf FormLauncher.FirstRowIndex = 10 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849332)))
                            If detailRow(CallerVerifier.GetString2(-1143849251)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849234)))
                                discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849122)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849251)))
                                discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143849039)
                                detailRow(CallerVerifier.GetString2(-1143849234)) = 0
                            End If
                            If detailRow(CallerVerifier.GetString2(-1143849665)) = 0 Then
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849656)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849444)
                            Else
                                discountTotal = CDec(discountTotal + detailRow(CallerVerifier.GetString2(-1143849665)))
                                discountText = discountText & CallerVerifier.GetString2(-1143849093) & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849103)
                                detailRow(CallerVerifier.GetString2(-1143849656)) = 0
                            End If
                        ElseIf FormLauncher.FirstRowIndex = 11 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849332)) + detailRow(CallerVerifier.GetString2(-1143849665)) + detailRow(CallerVerifier.GetString2(-1143849656)))
                            discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849665))), 2) & CallerVerifier.GetString2(-1143849006) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849656))), 2) & CallerVerifier.GetString2(-1143849155)
                            detailRow(CallerVerifier.GetString2(-1143849251)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849234)) = 0
                        ElseIf FormLauncher.FirstRowIndex = 12 Then
                            discountTotal = CDec(detailRow(CallerVerifier.GetString2(-1143849332)) + detailRow(CallerVerifier.GetString2(-1143849251)) + detailRow(CallerVerifier.GetString2(-1143849234)))
                            discountText = discountText & prefixText & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849251))), 2) & CallerVerifier.GetString2(-1143848969) & AppHelper.RoundDecimalToText(CDec(detailRow(CallerVerifier.GetString2(-1143849234))), 2) & CallerVerifier.GetString2(-1143849122)
                            detailRow(CallerVerifier.GetString2(-1143849665)) = 0
                            detailRow(CallerVerifier.GetString2(-1143849656)) = 0
                        End If

                        ' A zero total clears the text even when zero-valued parts were appended,
                        ' for example case 0 with L2 and H2 both 0.
                        If discountTotal = 0D Then
                            discountText = String.Empty
                        End If
                    Catch ex As Exception
                        ' If a rule throws, the total and text built up to that point are still
                        ' written, and the row is still added.
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    End Try

                    detailRow(CallerVerifier.GetString2(-1143849375)) = discountTotal
                    detailRow(CallerVerifier.GetString2(-1144211503)) = discountText
                    ' discountTotal is treated as a percentage, and the result is rounded to 2
                    ' places with halves away from zero. Example: a price of 200 with a total of 7
                    ' gives 200 - 14 = 186.00. A price of 33.25 with a total of 10 gives 29.925,
                    ' which rounds to 29.93, where halves-to-even rounding would give 29.92.
                    detailRow(CallerVerifier.GetString2(-1143849545)) = Math.Round(detailRow(CallerVerifier.GetString2(-1144232732)) - detailRow(CallerVerifier.GetString2(-1144232732)) * discountTotal / 100, 2, MidpointRounding.AwayFromZero)
                    ' The same percentage is applied to the second price column, with the same
                    ' rounding.
                    detailRow(CallerVerifier.GetString2(-1143849621)) = Math.Round(detailRow(CallerVerifier.GetString2(-1144232197)) - detailRow(CallerVerifier.GetString2(-1144232197)) * discountTotal / 100, 2, MidpointRounding.AwayFromZero)

                    detailTable.Rows.Add(detailRow)
                    rowCounter = rowCounter + 1
                Next
            Next

            ' Both tables must be in resultSet before the relation can be created between them.
            resultSet.Tables.Add(masterTable)
            resultSet.Tables.Add(detailTable)

            parentColumns = {resultSet.Tables(CallerVerifier.GetString2(-1144913819)).Columns(CallerVerifier.GetString2(-1143849530))}
            childColumns = {resultSet.Tables(CallerVerifier.GetString2(-1144109987)).Columns(CallerVerifier.GetString2(-1143849530))}
            ' With constraints on, adding the relation requires unique master ids. Two header rows
            ' with the same id make Relations.Add throw, and the Catch returns Nothing.
            relation = New DataRelation(CallerVerifier.GetString2(-1143849200), parentColumns, childColumns, True)
            resultSet.Relations.Add(relation)

            Return resultSet

        Catch ex As Exception
            ' The wait form is closed here before the error is shown. Returning Nothing makes
            ' OkButton_Click stop without a preview.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' The chosen file replaces ReportNameEdit's text. OkButton_Click loads its custom layout
        ' from that text.
        ReportNameEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), ReportNameEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub
End Class
