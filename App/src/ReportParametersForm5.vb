' Gathers report criteria (a date range, checked items, categories, suppliers and regions, plus up
' to three filter operators) and turns them into SQL text that fills a DataSet for a report
' preview or a table browser. On load the date editors are filled from editors the caller passed
' in or from scalar queries, and each checked-combo selector is bound to query text kept in its
' Tag. The EditValueChanged handlers keep _jml and _jmlNama equal to the checked counts.
' AllItemsChecked and AllRegionsChecked compare those counts with the item counts, so the query
' builders can drop a filter fragment when everything is checked. Each output button validates the
' selectors first, then calls BuildDataSet or BuildFullDataSet. Those run the query builders in a
' fixed order on a SqlClient or an OleDb adapter, chosen by DataAccess.IsDirty.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportParametersForm5
    ''' <summary>
    ''' Comma-separated item selection from the caller; when non-empty it replaces the default
    ''' check-all of ItemSelector during load. The constructor default is an empty string, so the
    ''' Length test at load needs no Nothing check.
    ''' </summary>
    Dim _qc As String
    ''' <summary>
    ''' Editors owned by the calling form; only their EditValue is read, once, in Load. Nothing
    ''' means the matching date is fetched from the database instead.
    ''' </summary>
    Dim _tglfrom As DateEdit
    Dim _tglto As DateEdit
    ''' <summary>
    ''' Number of checked ItemSelector entries, recomputed on every EditValueChanged;
    ''' AllItemsChecked compares it with the selector's item count.
    ''' </summary>
    Dim _jml As Int32
    ''' <summary>
    ''' Number of checked RegionSelector entries, kept the same way and read by AllRegionsChecked.
    ''' </summary>
    Dim _jmlNama As Int32
    ''' <summary>
    ''' Holds the most recent DataSet; every build replaces it with a new instance instead of adding
    ''' to the old one.
    ''' </summary>
    Dim dsq As DataSet
    ''' <summary>
    ''' Scratch list shared by both detail-query builders; each call clears and refills it before
    ''' joining it into the SQL.
    ''' </summary>
    Dim listEdit As New List(Of String)

    ''' <summary>
    ''' Only stores the arguments; nothing is applied to the controls until the Load handler runs.
    ''' </summary>
    Sub New(Optional qc As String = "", Optional tglfrom As DateEdit = Nothing, Optional tglto As DateEdit = Nothing)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _qc = qc
        _tglfrom = tglfrom
        _tglto = tglto
    End Sub

    ''' <summary>
    ''' Runs three scalar queries and keeps the latest non-null result, starting from a fixed floor
    ''' value. Example: if the queries return a date, DBNull and a later date, the later date is
    ''' kept. If all three return DBNull, the floor remains and ToDateEdit is colored AliceBlue; any
    ''' real result colors it Azure.
    ''' </summary>
    Public Sub UpdateStartDateColor()
        ' Any exception is swallowed. Color and value are written only after all three queries
        ' succeed, so a failing query leaves ToDateEdit unchanged.
        Try
            Dim dtm As Object = CDate("1900/01/01")
            Dim xvar As Object

            ' Each query text goes into DataAccess.ControlTypeName before
            ' DataAccess2.ExecuteScalarObject runs it; the three blocks differ only in the key
            ' passed to GetString2.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            xvar = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' AndAlso tests for DBNull first, so an empty result never reaches the late-bound
            ' comparison.
            If xvar IsNot DBNull.Value AndAlso xvar > dtm Then dtm = xvar

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368720)
            xvar = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If xvar IsNot DBNull.Value AndAlso xvar > dtm Then dtm = xvar

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368325)
            xvar = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If xvar IsNot DBNull.Value AndAlso xvar > dtm Then dtm = xvar

            ' Equality with the floor means no query produced a later value.
            If dtm = CDate("1900/01/01") Then ToDateEdit.BackColor = Color.AliceBlue Else ToDateEdit.BackColor = Color.Azure
            ToDateEdit.EditValue = dtm
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of UpdateStartDateColor. It keeps the earliest non-null result below a fixed ceiling
    ''' and writes it to FromDateEdit, with AliceBlue when nothing beat the ceiling and Azure
    ''' otherwise.
    ''' </summary>
    Public Sub UpdateEndDateColor()
        Try
            Dim dtm As Object = CDate("2525/01/01")
            Dim xvar As Object

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)
            xvar = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A smaller value replaces the current one, so after three blocks dtm is the minimum
            ' of the non-null results and the ceiling.
            If xvar IsNot DBNull.Value AndAlso xvar < dtm Then dtm = xvar

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368464)
            xvar = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If xvar IsNot DBNull.Value AndAlso xvar < dtm Then dtm = xvar

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368069)
            xvar = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If xvar IsNot DBNull.Value AndAlso xvar < dtm Then dtm = xvar

            ' Equality with the ceiling means every query returned DBNull.
            If dtm = CDate("2525/01/01") Then FromDateEdit.BackColor = Color.AliceBlue Else FromDateEdit.BackColor = Color.Azure
            FromDateEdit.EditValue = dtm
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the access check, fills both dates, sets operator defaults, binds the four selectors to
    ''' their queries and chooses between layout-file mode and built-in report mode.
    ''' </summary>
    Private Sub PForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Permission 119 is checked first. On denial the splash form is closed, an error is
            ' shown and Close is requested.
            If Not MainMenuHelper.IsFeatureAllowed(119, "akses menu ini") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Maaf, anda tidak punya akses untuk menu ini, ") & 119 & " Silahkan cek izin akses: " & AppHelper.AppInfo, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Editors passed by the caller take precedence; otherwise the date comes from the
            ' database queries above.
            If (_tglfrom IsNot Nothing) Then
                FromDateEdit.EditValue = _tglfrom.EditValue
            Else
                UpdateEndDateColor()
            End If

            If (_tglto IsNot Nothing) Then
                ToDateEdit.EditValue = _tglto.EditValue
            Else
                UpdateStartDateColor()
            End If

            ' This default label is one of the values GetOperatorText recognises, so by default
            ' BuildFilterCondition produces one clause. The two combos cleared below return
            ' nothing and add no clause.
            SecondOperatorCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
            FirstOperatorCombo.EditValue = String.Empty
            SecondFilterCombo.EditValue = String.Empty
            ' Each selector's Tag holds the query text that BindCheckedComboBoxToQuery receives as
            ' its second argument, together with two further strings.
            ItemSelector.Tag = CallerVerifier.GetString2(-1143704327)

            GridHelper.BindCheckedComboBoxToQuery(ItemSelector, ItemSelector.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))

            Dim cxget As String = String.Empty
            ' Optional setting. When its flag is true and the list value is non-empty, the
            ' semicolon list becomes a comma list ("A;B;C" becomes "A,B,C") and is spliced between
            ' two fixed strings in the Tag query; otherwise that fragment is left out.
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0) Then cxget = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
            CategorySelector.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841418) & IIf(cxget.Length > 0, CallerVerifier.GetString2(-1144841013) & cxget & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)

            GridHelper.BindCheckedComboBoxToQuery(CategorySelector, CategorySelector.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' Every category starts checked.
            CategorySelector.CheckAll()

            Dim cxgetNat As String = String.Empty
            ' Same optional-list handling as the category setting, read from different setting
            ' keys and used for the supplier query.
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Length > 0) Then cxgetNat = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Replace(";"c, ","c)
            SupplierSelector.Tag = CallerVerifier.GetString2(-1142383311) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1142383334)) & CallerVerifier.GetString2(-1142382876) & IIf(cxgetNat.Length > 0, CallerVerifier.GetString2(-1143704174) & cxgetNat & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1143704254)

            GridHelper.BindCheckedComboBoxToQuery(SupplierSelector, SupplierSelector.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            SupplierSelector.CheckAll()

            RegionSelector.Tag = CallerVerifier.GetString2(-1142196855)
            GridHelper.BindCheckedComboBoxToQuery(RegionSelector, RegionSelector.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832))
            ' Regions start fully checked, so AllRegionsChecked is true and the region fragments
            ' drop out of the queries until the user unchecks something.
            RegionSelector.CheckAll()

            ' A caller-supplied item list replaces the default of checking every item.
            If _qc.Length > 0 Then
                ItemSelector.EditValue = _qc
            Else
                ItemSelector.CheckAll()
            End If

            ' The same test appears in the preview and data-report handlers. When it holds,
            ' TitleEdit receives a layout path combined with the user name and reports load from a
            ' layout file; otherwise ButtonGroup is hidden and the built-in report classes are
            ' used.
            If (MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506)) Then
                TitleEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142347378))
            Else
                ButtonGroup.Visible = False
            End If
        Catch ex As Exception
            ' Load errors are shown with GridHelper.ShowTimedAlert, passing 10000.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even when an earlier step throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the selectors, then previews a report with parStt and parEnd taken from the two
    ''' date editors and data from BuildDataSet.
    ''' </summary>
    Private Sub btSimpan_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            ' Exit Sub inside this Try still runs Finally, so the cursor is restored after a
            ' validation warning.
            Cursor = Cursors.WaitCursor
            ' An empty EditValue means nothing is checked. The check runs before any SQL is built,
            ' so the queries never see an empty item list.
            If (ItemSelector.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tidak boleh ada data toko yg kosong"), TranslationModule.Translate("Perhatian"),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If (RegionSelector.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tidak boleh ada data NELAYAN yg kosong"), TranslationModule.Translate("Perhatian"),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If (MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506)) Then
                ' The layout path comes from TitleEdit. If LoadReportLayout returns Nothing,
                ' nothing is shown and no message appears.
                Dim xrpt As XtraReport = GridHelper.LoadReportLayout(TitleEdit.Text, False)
                If (xrpt IsNot Nothing) Then
                    xrpt.Parameters("parStt").Value = FromDateEdit.EditValue
                    xrpt.Parameters("parEnd").Value = ToDateEdit.EditValue

                    xrpt.DataSource = BuildDataSet()

                    TranslationModule.TranslateReport(xrpt)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xrpt)
                End If
            Else
                ' Built-in fallback receiving the same parameters and the same DataSet as the
                ' layout-file branch.
                Dim xrpt As New BandLayoutReport()
                xrpt.Parameters("parStt").Value = FromDateEdit.EditValue
                xrpt.Parameters("parEnd").Value = ToDateEdit.EditValue
                xrpt.DataSource = BuildDataSet()

                TranslationModule.TranslateReport(xrpt)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xrpt)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds the four-table DataSet (master, detail, source and source-update) and links it by
    ''' three relations for the data report.
    ''' </summary>
    Private Function BuildFullDataSet() As DataSet
        dsq = New DataSet

        ' IsDirty selects a SqlClient adapter on DataAccess.ConnectionString; otherwise an OleDb
        ' adapter on the shared connection is used. BuildDetailQuery tests the same flag, so the
        ' detail SQL matches the adapter.
        If DataAccess.IsDirty Then
            DataAccess.ReopenConnection(DataAccess.Connection)
            Dim osa As SqlClient.SqlDataAdapter = Nothing
            osa = New SqlClient.SqlDataAdapter(BuildMasterQuery(), DataAccess.ConnectionString)
            ' A single adapter is reused: CommandText is swapped between Fill calls, and each Fill
            ' creates the table named by its key. The master, detail, source and source-update
            ' order must hold, because later steps index tables by these names.
            osa.Fill(dsq, CallerVerifier.GetString2(-1144242247))
            osa.SelectCommand.CommandText = BuildDetailQuery()
            osa.Fill(dsq, CallerVerifier.GetString2(-1144746991))
            osa.SelectCommand.CommandText = BuildSourceQuery()
            osa.Fill(dsq, CallerVerifier.GetString2(-1142196578))
            osa.SelectCommand.CommandText = BuildSourceUpdateQuery()
            osa.Fill(dsq, CallerVerifier.GetString2(-1142196629))
        Else
            DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
            Dim oa As New OleDb.OleDbDataAdapter(BuildMasterQuery(), DataAccess2.SharedConnection)
            oa.Fill(dsq, CallerVerifier.GetString2(-1144242247))
            oa.SelectCommand.CommandText = BuildDetailQuery()
            oa.Fill(dsq, CallerVerifier.GetString2(-1144746991))
            oa.SelectCommand.CommandText = BuildSourceQuery()
            oa.Fill(dsq, CallerVerifier.GetString2(-1142196578))
            oa.SelectCommand.CommandText = BuildSourceUpdateQuery()
            oa.Fill(dsq, CallerVerifier.GetString2(-1142196629))
        End If

        ' Composite key kode+nourut on the detail table. Assigning it throws if those columns hold
        ' duplicates or nulls, and the error ends in the calling button's message box.
        dsq.Tables(CallerVerifier.GetString2(-1144746991)).PrimaryKey =
                     New DataColumn() _
                     {dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("kode"),
                     dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("nourut")}

        ' Only when ApplyFilterCheck is unchecked is the master view restricted, using a RowFilter
        ' built from the detail table's Id values. It affects DefaultView only; the master rows
        ' stay in the table.
        If ApplyFilterCheck.Checked = False Then
            Dim mXid As String = DataAccess2.JoinColumnValues(dsq.Tables(CallerVerifier.GetString2(-1144746991)), "Id")
            ' An empty joined value (no detail rows) sets no filter, so the master view shows
            ' every row.
            If mXid.Length > 0 Then dsq.Tables(CallerVerifier.GetString2(-1144242247)).DefaultView.RowFilter = CallerVerifier.GetString2(-1142382946) & mXid
        End If

        Dim pc() As DataColumn
        Dim cc() As DataColumn
        Dim rel As DataRelation

        pc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1144242247)).Columns("Id")}
        cc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("Id")}
        ' This relation creates constraints by default. The master Id gets a unique constraint and
        ' each detail Id must exist in the master, otherwise Add throws.
        rel = New DataRelation(CallerVerifier.GetString2(-1142347412), pc, cc)
        dsq.Relations.Add(rel)

        pc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("kode"), dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("nourut")}
        cc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1142196578)).Columns("kode"), dsq.Tables(CallerVerifier.GetString2(-1142196578)).Columns("nourut")}
        ' False disables constraints, so source rows with no matching detail row are accepted.
        rel = New DataRelation(CallerVerifier.GetString2(-1142196620), pc, cc, False)
        dsq.Relations.Add(rel)

        ' The third relation matches on three columns: kode, nourut and one column named by a
        ' GetString2 key.
        pc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1142196578)).Columns("kode"), dsq.Tables(CallerVerifier.GetString2(-1142196578)).Columns("nourut"), dsq.Tables(CallerVerifier.GetString2(-1142196578)).Columns(CallerVerifier.GetString2(-1144506837))}
        cc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1142196629)).Columns("kode"), dsq.Tables(CallerVerifier.GetString2(-1142196629)).Columns("nourut"), dsq.Tables(CallerVerifier.GetString2(-1142196629)).Columns(CallerVerifier.GetString2(-1144506837))}
        rel = New DataRelation(CallerVerifier.GetString2(-1142196666), pc, cc, False)
        dsq.Relations.Add(rel)

        Return dsq
    End Function

    ''' <summary>
    ''' Lighter variant for the preview and the table browser: three tables, no source query and two
    ''' relations. The master row filter is applied whenever the detail table has Ids, whatever
    ''' ApplyFilterCheck says.
    ''' </summary>
    Private Function BuildDataSet() As DataSet
        dsq = New DataSet
        If DataAccess.IsDirty Then
            Dim osa As SqlClient.SqlDataAdapter = Nothing
            DataAccess.ReopenConnection(DataAccess.Connection)

            osa = New SqlClient.SqlDataAdapter(BuildMasterQuery(), DataAccess.ConnectionString)
            osa.Fill(dsq, CallerVerifier.GetString2(-1144242247))
            osa.SelectCommand.CommandText = BuildDetailQuery()
            osa.Fill(dsq, CallerVerifier.GetString2(-1144746991))
            osa.SelectCommand.CommandText = BuildSourceUpdateQuery()
            osa.Fill(dsq, CallerVerifier.GetString2(-1142196629))
        Else
            DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
            Dim oa As New OleDb.OleDbDataAdapter(BuildMasterQuery(), DataAccess2.SharedConnection)
            oa.Fill(dsq, CallerVerifier.GetString2(-1144242247))
            oa.SelectCommand.CommandText = BuildDetailQuery()
            oa.Fill(dsq, CallerVerifier.GetString2(-1144746991))
            oa.SelectCommand.CommandText = BuildSourceUpdateQuery()
            oa.Fill(dsq, CallerVerifier.GetString2(-1142196629))
        End If

        dsq.Tables(CallerVerifier.GetString2(-1144746991)).PrimaryKey =
                     New DataColumn() _
                     {dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("kode"),
                     dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("nourut")}

        Dim mXid As String = DataAccess2.JoinColumnValues(dsq.Tables(CallerVerifier.GetString2(-1144746991)), "Id")
        If mXid.Length > 0 Then dsq.Tables(CallerVerifier.GetString2(-1144242247)).DefaultView.RowFilter = CallerVerifier.GetString2(-1142382946) & mXid

        Dim pc() As DataColumn
        Dim cc() As DataColumn
        Dim rel As DataRelation

        pc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1144242247)).Columns("Id")}
        cc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("Id")}
        rel = New DataRelation(CallerVerifier.GetString2(-1142347412), pc, cc)
        dsq.Relations.Add(rel)

        pc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("kode"), dsq.Tables(CallerVerifier.GetString2(-1144746991)).Columns("nourut")}
        ' The detail table links straight to the source-update table on kode and nourut, using the
        ' same relation-name key as the third relation in BuildFullDataSet.
        cc = New DataColumn() {dsq.Tables(CallerVerifier.GetString2(-1142196629)).Columns("kode"), dsq.Tables(CallerVerifier.GetString2(-1142196629)).Columns("nourut")}
        rel = New DataRelation(CallerVerifier.GetString2(-1142196666), pc, cc, False)
        dsq.Relations.Add(rel)

        Return dsq
    End Function

    ''' <summary>
    ''' Validates like the preview handler, then opens a TableBrowserForm over the master, detail
    ''' and source-update tables from BuildDataSet.
    ''' </summary>
    Private Sub btExportPdf_Click(sender As Object, e As EventArgs) Handles ListButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If (ItemSelector.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tidak boleh ada data toko yg kosong"), TranslationModule.Translate("Perhatian"),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If (RegionSelector.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tidak boleh ada data NELAYAN yg kosong"), TranslationModule.Translate("Perhatian"),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' stam0 and stam1 are filled in step, three entries each, so index i of one pairs with
            ' index i of the other. stam2 collects seven entries; all three lists go to the
            ' browser's last three constructor arguments.
            Dim stam0 As New List(Of String)
            Dim stam1 As New List(Of String)
            Dim stam2 As New List(Of String)
            stam0.Add("Id")
            stam1.Add(CallerVerifier.GetString2(-1144101327))

            stam0.Add(CallerVerifier.GetString2(-1144124964))
            stam1.Add(CallerVerifier.GetString2(-1144212439))

            stam0.Add(CallerVerifier.GetString2(-1144123753))
            stam1.Add(CallerVerifier.GetString2(-1144250686))

            stam2.Add(CallerVerifier.GetString2(-1144789137))
            stam2.Add(CallerVerifier.GetString2(-1142196651))
            stam2.Add("kode")
            stam2.Add(CallerVerifier.GetString2(-1144212385))
            stam2.Add(CallerVerifier.GetString2(-1144357812))
            stam2.Add(CallerVerifier.GetString2(-1144102471))
            stam2.Add(CallerVerifier.GetString2(-1144152396))

            ' A new browser is created only when ActivateOwnedForm returns False. It is then owned
            ' by this form.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142196704)) Then
                Dim xfx As New TableBrowserForm(BuildDataSet(), CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144746991), CallerVerifier.GetString2(-1142196629), TranslationModule.Translate(CallerVerifier.GetString2(-1143642014)), 1024, 728, String.Empty, String.Empty,
                                   True, True, True, True, True, True, True, True, True, True, stam0, stam1, stam2)
                AddOwnedForm(xfx)
                xfx.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Base master SQL, plus the item fragment only when not every item is checked, plus the
    ''' operator clauses. Example: 12 items with 11 checked adds the item fragment around
    ''' ItemSelector.EditValue; with all 12 checked it is left out.
    ''' </summary>
    Private Function BuildMasterQuery() As String
        Return CallerVerifier.GetString2(-1142383010) &
                IIf(AllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1142333136) & ItemSelector.EditValue & CallerVerifier.GetString2(-1144100262)) &
                BuildFilterCondition()
    End Function

    ''' <summary>
    ''' Delegates to BuildDetailQueryServer when IsDirty is set, so the detail text always matches
    ''' the adapter chosen in the DataSet builders.
    ''' </summary>
    Private Function BuildDetailQuery() As String
        If DataAccess.IsDirty Then
            Return BuildDetailQueryServer()
        Else
            ' Rebuilds listEdit from the category and supplier selections, plus one extra string
            ' when IncludeOptionCheck is checked. The list passes through AppHelper.JoinNonBlank
            ' and AppHelper.QuoteCommaSeparatedValues before being spliced into the SQL.
            listEdit.Clear()
            listEdit.Add(CategorySelector.EditValue)
            listEdit.Add(SupplierSelector.EditValue)
            If IncludeOptionCheck.Checked Then
                listEdit.Add(CallerVerifier.GetString2(-1144806644))
            End If

            ' The region fragment appears three times, each left out when AllRegionsChecked is
            ' true. The date range comes from the editors' Text through FormatQuotedDate, and the
            ' item fragment comes last.
            Return CallerVerifier.GetString2(-1142353656) &
                IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142346679) & RegionSelector.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1142346720) &
                CallerVerifier.GetString2(-1144960889) &
                CallerVerifier.GetString2(-1142346457) &
                CallerVerifier.GetString2(-1142345874) &
                CallerVerifier.GetString2(-1142345575) &
                CallerVerifier.GetString2(-1142345293) &
                CallerVerifier.GetString2(-1144960889) &
                CallerVerifier.GetString2(-1142344973) &
                CallerVerifier.GetString2(-1142344453) &
                CallerVerifier.GetString2(-1142344248) &
                IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142346679) & RegionSelector.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1142344443) &
                CallerVerifier.GetString2(-1142343720) &
                CallerVerifier.GetString2(-1142203964) &
                CallerVerifier.GetString2(-1142343756) &
                CallerVerifier.GetString2(-1142343236) &
                CallerVerifier.GetString2(-1142343039) &
                IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142346679) & RegionSelector.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1142342690) &
                CallerVerifier.GetString2(-1142342511) &
                CallerVerifier.GetString2(-1144960889) &
                CallerVerifier.GetString2(-1142352561) &
                CallerVerifier.GetString2(-1142202761) &
                CallerVerifier.GetString2(-1142207914) &
                AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(listEdit))) &
                CallerVerifier.GetString2(-1144802807) &
                AppHelper.FormatQuotedDate(FromDateEdit.Text) &
                CallerVerifier.GetString2(-1144802318) &
                AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1144100262) &
                IIf(AllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1142328790) & ItemSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1144219520)
        End If
    End Function

    ''' <summary>
    ''' Same inputs and the same assembly pattern as the OleDb detail query, but with different
    ''' fixed strings and one extra trailing string, for the SqlClient path.
    ''' </summary>
    Private Function BuildDetailQueryServer() As String
        listEdit.Clear()
        listEdit.Add(CategorySelector.EditValue)
        listEdit.Add(SupplierSelector.EditValue)
        If IncludeOptionCheck.Checked Then
            listEdit.Add(CallerVerifier.GetString2(-1144806644))
        End If

        Return CallerVerifier.GetString2(-1142352322) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142346679) & RegionSelector.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142357518) &
            CallerVerifier.GetString2(-1144960889) &
            CallerVerifier.GetString2(-1142357308) &
            CallerVerifier.GetString2(-1142356739) &
            CallerVerifier.GetString2(-1142356947) &
            CallerVerifier.GetString2(-1142345575) &
            CallerVerifier.GetString2(-1142356601) &
            CallerVerifier.GetString2(-1144960889) &
            CallerVerifier.GetString2(-1142356286) &
            CallerVerifier.GetString2(-1142355758) &
            CallerVerifier.GetString2(-1142355463) &
            CallerVerifier.GetString2(-1142355659) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142346679) & RegionSelector.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142355386) &
            CallerVerifier.GetString2(-1142343720) &
            CallerVerifier.GetString2(-1142209306) &
            CallerVerifier.GetString2(-1142354718) &
            CallerVerifier.GetString2(-1142354179) &
            CallerVerifier.GetString2(-1142354425) &
            CallerVerifier.GetString2(-1142354093) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142346679) & RegionSelector.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142353812) &
            CallerVerifier.GetString2(-1142342511) &
            CallerVerifier.GetString2(-1144960889) &
            CallerVerifier.GetString2(-1142352561) &
            CallerVerifier.GetString2(-1142214092) &
            CallerVerifier.GetString2(-1142207914) &
            AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(listEdit))) &
            CallerVerifier.GetString2(-1144802807) &
            AppHelper.FormatQuotedDate(FromDateEdit.Text) &
            CallerVerifier.GetString2(-1144802318) &
            AppHelper.FormatQuotedDate(ToDateEdit.Text) &
            CallerVerifier.GetString2(-1144100262) &
            IIf(AllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1142328790) & ItemSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) &
            CallerVerifier.GetString2(-1142347634)
    End Function

    ''' <summary>
    ''' Used only by BuildFullDataSet. Two blocks each apply the date range, the optional item
    ''' fragment and the category list, and they are separated by the same string that also appears
    ''' in the detail queries.
    ''' </summary>
    Private Function BuildSourceQuery() As String
        Return CallerVerifier.GetString2(-1142351345) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144155616) &
            IIf(AllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1143724855) & ItemSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1142350638) &
            DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) &
            CallerVerifier.GetString2(-1142213600) &
            AppHelper.QuoteCommaSeparatedValues(CStr(CategorySelector.EditValue)) &
            CallerVerifier.GetString2(-1144155616) &
            CallerVerifier.GetString2(-1144960889) &
            CallerVerifier.GetString2(-1142350661) &
            CallerVerifier.GetString2(-1142350378) &
            CallerVerifier.GetString2(-1142350521) &
            AppHelper.FormatQuotedDate(FromDateEdit.Text) &
            CallerVerifier.GetString2(-1144790235) &
            AppHelper.FormatQuotedDate(ToDateEdit.Text) &
            CallerVerifier.GetString2(-1144155616) &
            IIf(AllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1143724855) & ItemSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1142350638) &
            DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) &
            CallerVerifier.GetString2(-1142213600) &
            AppHelper.QuoteCommaSeparatedValues(CStr(CategorySelector.EditValue)) &
            CallerVerifier.GetString2(-1144155616) &
            CallerVerifier.GetString2(-1142212985)
    End Function

    ''' <summary>
    ''' The region fragment differs from the detail queries: when all regions are checked, a fixed
    ''' replacement string is inserted instead of nothing. The second block filters on the supplier
    ''' list instead of categories.
    ''' </summary>
    Private Function BuildSourceUpdateQuery() As String
        Return CallerVerifier.GetString2(-1142350536) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1142350084) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144155616) &
            IIf(AllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1143724855) & ItemSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1142350638) &
            DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) &
            CallerVerifier.GetString2(-1142213600) &
            AppHelper.QuoteCommaSeparatedValues(CStr(CategorySelector.EditValue)) &
            CallerVerifier.GetString2(-1144155616) &
            IIf(AllRegionsChecked(), CallerVerifier.GetString2(-1144118488), CallerVerifier.GetString2(-1142211383) & RegionSelector.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1144960889) &
            CallerVerifier.GetString2(-1142300187) &
            DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1142383334)) &
            CallerVerifier.GetString2(-1142300242) &
            CallerVerifier.GetString2(-1142300012) &
            CallerVerifier.GetString2(-1142299735) &
            AppHelper.FormatQuotedDate(FromDateEdit.Text) &
            CallerVerifier.GetString2(-1143723198) &
            AppHelper.FormatQuotedDate(ToDateEdit.Text) &
            CallerVerifier.GetString2(-1144155616) &
            IIf(AllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1142299768) & ItemSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1142299799) &
            DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1142383334)) &
            CallerVerifier.GetString2(-1142213600) &
            AppHelper.QuoteCommaSeparatedValues(CStr(SupplierSelector.EditValue)) &
            CallerVerifier.GetString2(-1144155616) &
            CallerVerifier.GetString2(-1144927951)
    End Function

    ''' <summary>
    ''' Compares EditValue with translated labels, so matching follows the current UI language. It
    ''' maps to one of nine fixed strings; anything else, including an empty combo, returns an empty
    ''' string, which BuildFilterCondition reads as "no clause".
    ''' </summary>
    Private Function GetOperatorText(combo As ComboBoxEdit) As String
        Select Case combo.EditValue
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                Return CallerVerifier.GetString2(-1142347729)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
                Return CallerVerifier.GetString2(-1142347723)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144106143))
                Return CallerVerifier.GetString2(-1143676218)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144118336))
                Return CallerVerifier.GetString2(-1142347755)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144234784))
                Return CallerVerifier.GetString2(-1144489844)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144118350))
                Return CallerVerifier.GetString2(-1144489863)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144921918))
                Return CallerVerifier.GetString2(-1142347277)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144265920))
                Return CallerVerifier.GetString2(-1142347297)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144328669))
                Return CallerVerifier.GetString2(-1142347356)
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Builds up to three operator clauses for the master query, or returns an empty string when no
    ''' first operator is set.
    ''' </summary>
    Private Function BuildFilterCondition() As String
        Try
            Dim secondOp, thirdOp, result As String
            Dim firstOp As String = String.Empty
            secondOp = String.Empty
            thirdOp = String.Empty
            ' firstOp comes from SecondOperatorCombo and secondOp from FirstOperatorCombo; clauses
            ' are appended in firstOp, secondOp, thirdOp order.
            firstOp = GetOperatorText(SecondOperatorCombo)
            secondOp = GetOperatorText(FirstOperatorCombo)
            thirdOp = GetOperatorText(SecondFilterCombo)

            ' Clauses must be filled in order. A second or third without a first throws, and so
            ' does a third without a second. Example: only SecondFilterCombo set gives thirdOp
            ' non-empty with firstOp empty, which throws.
            If (secondOp.Length > 0 Or thirdOp.Length > 0) And firstOp.Length = 0 Then
                Throw New ArgumentException(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
            End If

            If thirdOp.Length > 0 And secondOp.Length = 0 Then
                Throw New ArgumentException(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
            End If

            If firstOp.Length > 0 Then
                ' Each clause ends with one of two strings chosen by its check box:
                ' FirstFilterCheck for the first, ToDateCheck for the second and SecondFilterCheck
                ' for the third.
                result = CallerVerifier.GetString2(-1144148638) & firstOp & IIf(FirstFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If

            If secondOp.Length > 0 Then result += CallerVerifier.GetString2(-1144066343) & secondOp & IIf(ToDateCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            If thirdOp.Length > 0 Then result += CallerVerifier.GetString2(-1144066343) & thirdOp & IIf(SecondFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))

            Return result
        Catch ex As Exception When Not TypeOf ex Is ArgumentException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Keeps _jml and the count label in step with the checked items.
    ''' </summary>
    Private Sub ItemSelector_EditValueChanged(sender As Object, e As EventArgs) Handles ItemSelector.EditValueChanged
        Try
            Dim cnt As Integer
            ' The empty test is needed because splitting an empty string yields one element;
            ' "a,b,c" splits into 3.
            If ItemSelector.EditValue = String.Empty Then cnt = 0 Else cnt = (ItemSelector.EditValue).ToString.Split(","c).Length
            _jml = cnt
            ItemCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Tanggal SJ"), cnt)
            ItemSelector.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FirstFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstFilterCheck)
    End Sub

    Private Sub ToDateCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ToDateCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ToDateCheck)
    End Sub

    Private Sub SecondFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        UpdateEndDateColor()
        UpdateStartDateColor()
        ItemSelector.CheckAll()
        CategorySelector.CheckAll()
        SupplierSelector.CheckAll()
        RegionSelector.CheckAll()
    End Sub

    ''' <summary>
    ''' Counts checked categories for the label only; no field stores this count, so no query
    ''' depends on it.
    ''' </summary>
    Private Sub CategorySelector_EditValueChanged(sender As Object, e As EventArgs) Handles CategorySelector.EditValueChanged
        Try
            Dim cnt As Short
            If CategorySelector.EditValue = String.Empty Then cnt = 0 Else cnt = CShort((CategorySelector.EditValue).ToString.Split(","c).Length)
            CategoryCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), cnt)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same counting for suppliers, shown in SupplierCountLabel only.
    ''' </summary>
    Private Sub SupplierSelector_EditValueChanged(sender As Object, e As EventArgs) Handles SupplierSelector.EditValueChanged
        Try
            Dim cnt As Short
            If SupplierSelector.EditValue = String.Empty Then cnt = 0 Else cnt = CShort((SupplierSelector.EditValue).ToString.Split(","c).Length)
            SupplierCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143360576)), cnt)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps _jmlNama and the region label in step with the checked regions.
    ''' </summary>
    Private Sub RegionSelector_EditValueChanged(sender As Object, e As EventArgs) Handles RegionSelector.EditValueChanged
        Try
            Dim cnt As Integer
            If RegionSelector.EditValue = String.Empty Then cnt = 0 Else cnt = (RegionSelector.EditValue).ToString.Split(","c).Length
            _jmlNama = cnt
            RegionCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("total"), cnt)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True when the checked count equals the item count. Example: 8 items with 8 checked gives
    ''' True and the region fragments are dropped; 7 checked gives False. An empty list with nothing
    ''' checked also gives True (0 = 0).
    ''' </summary>
    Private Function AllRegionsChecked() As Boolean
        If RegionSelector.Properties.Items.Count = _jmlNama Then Return True Else Return False
    End Function

    Private Function AllItemsChecked() As Boolean
        If ItemSelector.Properties.Items.Count = _jml Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Opens a modal RowPickerForm2 bound to ItemSelector as an owned form, and disposes it once
    ''' the dialog closes.
    ''' </summary>
    Private Sub Down(sender As Object, e As EventArgs) Handles ItemPickerButton.Click
        Dim log As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, ItemSelector, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        AddOwnedForm(log)
        log.ShowDialog()
        log.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a modal PageSelectorForm bound to RegionSelector, disposed after it closes.
    ''' </summary>
    Private Sub DownNat(sender As Object, e As EventArgs) Handles CategoryPickerButton.Click
        Dim log As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, RegionSelector, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty)
        AddOwnedForm(log)
        log.ShowDialog()
        log.Dispose()
    End Sub

    ''' <summary>
    ''' Validates the selectors, builds the four-table DataSet, then previews either a layout loaded
    ''' from a fixed key with True or a built-in BandedReport2.
    ''' </summary>
    Private Sub btCetakRekapFaktur_Click(sender As Object, e As EventArgs) Handles DataReportButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If (ItemSelector.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tidak boleh ada data toko yg kosong"), TranslationModule.Translate("Perhatian"),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If (RegionSelector.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Tidak boleh ada data NELAYAN yg kosong"), TranslationModule.Translate("Perhatian"),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            dsq = BuildFullDataSet()
            If (MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506)) Then
                Dim xrpt As XtraReport = GridHelper.LoadReportLayout(CallerVerifier.GetString2(-1142299790), True)
                If (xrpt IsNot Nothing) Then
                    xrpt.Parameters("parStt").Value = FromDateEdit.EditValue
                    xrpt.Parameters("parEnd").Value = ToDateEdit.EditValue

                    xrpt.DataSource = dsq

                    TranslationModule.TranslateReport(xrpt)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xrpt)
                End If
            Else
                Dim xrpt As New BandedReport2()
                xrpt.Parameters("parStt").Value = FromDateEdit.EditValue
                xrpt.Parameters("parEnd").Value = ToDateEdit.EditValue

                xrpt.DataSource = dsq

                TranslationModule.TranslateReport(xrpt)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xrpt)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Replaces TitleEdit with the result of AppHelper.BrowseForFilteredFile, passing the current
    ''' text as the starting value.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        TitleEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), TitleEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub
End Class
