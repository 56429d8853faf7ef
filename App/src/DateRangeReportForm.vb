' Collects a date range, a set of checked categories and an optional pages code, builds two query
' strings from them and previews a grouped report over the results. On load the date editors take
' values from editors handed in by the caller or from database-derived defaults, the category list
' is bound and the pages button state is set; the reset button applies the same defaults. The
' pages button carries its state in Tag and TabIndex, which BuildReportQuery reads when it builds
' the query. The preview runs both queries through one SqlClient or OleDb adapter depending on
' DataAccess.IsDirty, relates the two tables and binds the DataSet to either a layout loaded from
' a file or the built-in report. DataAccess.ControlTypeName is shared scratch space that holds
' whichever query text was set last.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

#Disable Warning IDE1006 ' Stili di denominazione

Public Class DateRangeReportForm

    ''' <summary>
    ''' Code given to the constructor; when non-empty it preselects the pages filter on load and
    ''' again on reset.
    ''' </summary>
    Private presetCode As String
    Private spareCount As Integer
    ''' <summary>
    ''' Optional editors from the calling form; their values are copied once at load and not kept in
    ''' sync afterwards.
    ''' </summary>
    Private startDateSource As DateEdit
    Private endDateSource As DateEdit

    ''' <summary>
    ''' Every parameter is optional, so the form can open standalone with database-derived dates and
    ''' no preset pages code.
    ''' </summary>
    Public Sub New(Optional code As String = "", Optional startDate As DateEdit = Nothing, Optional endDate As DateEdit = Nothing)
        MyBase.New()
        InitializeComponent()

        Me.presetCode = code
        startDateSource = startDate
        endDateSource = endDate


    End Sub

    Private Sub DateRangeReportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try

            ' When feature 113 is not allowed, the splash screen is closed, an error naming the
            ' feature number and the app info is shown, and the form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(113, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 113 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Dates from a calling form take priority; only when no editor was passed does the
            ' default come from the database through ApplyStartDefault or ApplyEndDefault.
            If Not startDateSource Is Nothing Then
                Me.StartDateEdit.EditValue = startDateSource.EditValue
            Else
                ApplyStartDefault()
            End If

            If Not endDateSource Is Nothing Then
                Me.EndDateEdit.EditValue = endDateSource.EditValue
            Else
                ApplyEndDefault()
            End If

            Dim esentiVal = String.Empty
            ' The stored list is used only when the boolean setting is on and the text setting is
            ' non-empty; its semicolons become commas, so "A;B" is inserted as "A,B".
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                esentiVal = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The category query is kept in the Tag before binding; the fragment wrapping
            ' esentiVal is added only when that value is non-empty.
            CategoryList.Tag = CallerVerifier.GetString2(-1145007889) & IIf(esentiVal.Length > 0, CallerVerifier.GetString2(-1144841228) & esentiVal & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(CategoryList, CStr(CategoryList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' All categories start checked, so a first preview covers every category.
            CategoryList.CheckAll()

            ' TabIndex works as a flag: 1 means Tag holds a pages code that BuildReportQuery adds
            ' as a filter, 0 means no filter. Without a preset, the button text also shows a count
            ' returned by a scalar query.
            If Me.presetCode.Length > 0 Then
                PagesButton.Tag = Me.presetCode
                PagesButton.TabIndex = 1
                PagesButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)))
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142289288)
                PagesButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                PagesButton.Tag = String.Empty
                PagesButton.TabIndex = 0
            End If

            ' The folder group for a custom layout path is shown only under this condition, which
            ' PreviewButton_Click checks again to choose the layout file over the built-in report.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506) Then
                FolderEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142554599))
            Else
                FolderGroup.Visible = False
            End If

        Catch ex As Exception
            ' A load error becomes a timed alert rather than an exception; the Finally still
            ' translates the form either way.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Public Sub ApplyEndDefault()

        Try
            ' dtMin starts as a fixed floor date, and the query result replaces it only when
            ' non-null and later. For example, floor F and a query returning F plus 3 days gives F
            ' plus 3 days; a null or earlier result leaves F.
            Dim dtMin As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim dtMax As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' dtMax and dtMin are typed Object, so this comparison is late-bound on their runtime
            ' date values.
            If dtMax IsNot DBNull.Value Then
                If dtMax > dtMin Then dtMin = dtMax
            End If

            If dtMax IsNot DBNull.Value Then
                If dtMax > dtMin Then dtMin = dtMax
            End If
            ' AliceBlue marks that the floor date was kept; Azure marks that a database date
            ' replaced it.
            If dtMin = CDate(CallerVerifier.GetString2(-1144842496)) Then
                Me.EndDateEdit.BackColor = Drawing.Color.AliceBlue
            Else
                Me.EndDateEdit.BackColor = Drawing.Color.Azure
            End If
            Me.EndDateEdit.EditValue = dtMin

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Public Sub ApplyStartDefault()
        Try


            ' Mirror of ApplyEndDefault: a fixed ceiling date is replaced only by a non-null
            ' earlier date from the query, so the start is the earliest stored date capped at the
            ' ceiling.
            Dim dtMax As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)

            Dim dtMin As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dtMin IsNot DBNull.Value Then
                If dtMin < dtMax Then dtMax = dtMin
            End If

            ' Same colour rule as the end editor: AliceBlue when the ceiling was kept, Azure when
            ' a database date was used.
            If dtMax = CDate(CallerVerifier.GetString2(-1144841779)) Then
                Me.StartDateEdit.BackColor = Drawing.Color.AliceBlue
            Else
                Me.StartDateEdit.BackColor = Drawing.Color.Azure
            End If
            Me.StartDateEdit.EditValue = dtMax
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the main query text in DataAccess.ControlTypeName and returns it; other methods
    ''' overwrite that shared field, so callers should use the return value.
    ''' </summary>
    Public Function BuildReportQuery() As String

        ' Three lookup strings; each adds its wrapped fragment to the query only when non-empty.
        Dim codiziStringa As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143059503))
        Dim codiziTutte As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143059552))
        Dim inizialiStringa As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143260581))


        ' Each BuildDisplayText call gets two strings and a MainMenuHelper feature flag. Checked
        ' category values go in as text from CategoryList.EditValue, both dates pass through
        ' AppHelper.FormatQuotedDate, and the pages code from Tag is appended only when TabIndex
        ' is not 0.
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142554118) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1142554311) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1144120393) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143260408), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1143259926), MainMenuHelper.FeatureThreeEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144328533), MainMenuHelper.FeatureFourEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1144066343) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144672855), MainMenuHelper.FeatureThreeEnabled, String.Empty) _
            & CallerVerifier.GetString2(-1142553938) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142553677), CallerVerifier.GetString2(-1144099316)) _
            & CallerVerifier.GetString2(-1142553698) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1142553106) _
            & IIf(codiziStringa.Length > 0, CallerVerifier.GetString2(-1143275325) & codiziStringa & CallerVerifier.GetString2(-1144186110), String.Empty) _
            & IIf(codiziTutte.Length > 0, CallerVerifier.GetString2(-1143275353) & codiziTutte & CallerVerifier.GetString2(-1144186110), String.Empty) _
            & IIf(inizialiStringa.Length > 0, CallerVerifier.GetString2(-1143275365) & inizialiStringa & CallerVerifier.GetString2(-1144186110), String.Empty) _
            & CallerVerifier.GetString2(-1143275512) _
            & CallerVerifier.GetString2(-1143274912) _
            & CallerVerifier.GetString2(-1143274589) _
            & CallerVerifier.GetString2(-1143274258) _
            & CallerVerifier.GetString2(-1143274399) _
            & CallerVerifier.GetString2(-1143274016) _
            & CallerVerifier.GetString2(-1143274137) _
            & CallerVerifier.GetString2(-1142552993) _
            & CallerVerifier.GetString2(-1142552652) _
            & CallerVerifier.GetString2(-1142552355) _
            & CallerVerifier.GetString2(-1142552576) _
            & CallerVerifier.GetString2(-1142552276) _
            & CallerVerifier.GetString2(-1142551922) _
            & CallerVerifier.GetString2(-1142551976) _
            & Me.CategoryList.EditValue _
            & CallerVerifier.GetString2(-1144790676) _
            & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
            & CallerVerifier.GetString2(-1144790694) _
            & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
            & CallerVerifier.GetString2(-1144155616) _
            & IIf(Me.PagesButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143715326) & PagesButton.Tag & CallerVerifier.GetString2(-1144051193)) _
            & CallerVerifier.GetString2(-1142552053)


        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Builds the second query, filtered by the same categories and date range as the main query
    ''' but never by the pages code.
    ''' </summary>
    Public Function BuildQueryParameters() As String
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1142551570) _
                & CategoryList.EditValue _
                & CallerVerifier.GetString2(-1144790676) _
                & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
                & CallerVerifier.GetString2(-1144790694) _
                & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
                & CallerVerifier.GetString2(-1144155616)
        Else
            Return CallerVerifier.GetString2(-1142551570) _
                & CategoryList.EditValue _
                & CallerVerifier.GetString2(-1144790676) _
                & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
                & CallerVerifier.GetString2(-1144790694) _
                & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
                & CallerVerifier.GetString2(-1144155616)
        End If

    End Function


    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' An empty category selection stops here with a warning; Exit Sub inside the Try still
            ' runs the Finally, which restores the cursor.
            If CategoryList.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142417437)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If


            Dim Findata As New DataSet

            ' IsDirty selects SqlClient over DataAccess.ConnectionString; otherwise OleDb over
            ' DataAccess2.ConnectionString, after the shared connection is made open.
            If DataAccess.IsDirty Then
                ' One adapter fills both tables: first the main query, then the command text is
                ' swapped for BuildQueryParameters before the second fill. This order makes the
                ' main table Tables(0), which later becomes the report's DataMember.
                Dim Dad As New System.Data.SqlClient.SqlDataAdapter(BuildReportQuery, DataAccess.ConnectionString)
                Findata = New DataSet
                Dad.Fill(Findata, CallerVerifier.GetString2(-1144829984))
                Dad.SelectCommand.CommandText = BuildQueryParameters()
                Dad.Fill(Findata, CallerVerifier.GetString2(-1142551063))
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim Dad As New OleDbDataAdapter(BuildReportQuery, DataAccess2.ConnectionString)
                Findata = New DataSet
                Dad.Fill(Findata, CallerVerifier.GetString2(-1144829984))
                Dad.SelectCommand.CommandText = BuildQueryParameters()
                Dad.Fill(Findata, CallerVerifier.GetString2(-1142551063))
            End If

            ' Copy gives a table with no owning DataSet, since a DataTable that already belongs to
            ' another DataSet cannot be added.
            Findata.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary, CallerVerifier.GetString2(-1144106252)).Copy)
            ' Relates the main table as parent to the second table as child through the named
            ' columns, and the returned DataSet replaces Findata.
            Findata = DataAccess2.AddRelation(Findata, Findata.Tables(CallerVerifier.GetString2(-1144829984)), Findata.Tables(CallerVerifier.GetString2(-1142551063)), CallerVerifier.GetString2(-1144279418), CallerVerifier.GetString2(-1144746660), False, CallerVerifier.GetString2(-1144054754))

            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506) Then
                ' A layout that fails to load ends the preview without a message.
                Dim rpt As XtraReport = GridHelper.LoadReportLayout(FolderEdit.Text, False)
                If rpt Is Nothing Then Exit Sub
                ' Both report paths receive the same two date parameters, the DataSet and its
                ' first table as DataMember.
                rpt.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                rpt.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                rpt.DataSource = Findata
                rpt.DataMember = Findata.Tables(0).TableName
                TranslationModule.TranslateReport(rpt)
                rpt.ShowPreview()
                ' A log entry with code 11 is written after the preview opens.
                MainMenuHelper.WriteLog(11, TranslationModule.Translate(CallerVerifier.GetString2(-1142551045)))
            Else

                Dim rpt As New GroupedSalesReport3
                rpt.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                rpt.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                rpt.DataSource = Findata
                rpt.DataMember = Findata.Tables(0).TableName
                TranslationModule.TranslateReport(rpt)

                rpt.ShowPreview()
                MainMenuHelper.WriteLog(11, TranslationModule.Translate(CallerVerifier.GetString2(-1142551045)))
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Reset ignores any editors passed to the constructor and always applies the database
    ''' defaults, then rechecks every category and restores the pages state exactly as on load.
    ''' </summary>
    Private Sub ResetStartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetStartButton.Click
        ApplyStartDefault()
        ApplyEndDefault()
        CategoryList.CheckAll()
        If Me.presetCode.Length > 0 Then
            PagesButton.Tag = Me.presetCode
            PagesButton.TabIndex = 1
            PagesButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)))
        Else
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142289288)
            PagesButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            PagesButton.Tag = String.Empty
            PagesButton.TabIndex = 0
        End If

    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        ' The chosen path replaces FolderEdit text, and that text is the layout path the preview
        ' loads.
        FolderEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), FolderEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub PagesButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PagesButton.Click

        ' The selection form receives PagesButton itself and a translated caption; it opens
        ' modally as a form owned by this one and is disposed once closed.
        Dim alTEM As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Me.PagesButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)), Nothing)
        MyBase.AddOwnedForm(alTEM)
        alTEM.ShowDialog()
        alTEM.Dispose()

    End Sub


End Class

#Enable Warning IDE1006 ' Stili di denominazione
