' Collects report filters and turns them into a computed DataTable that is shown either as a
' report preview or in a grid window. The filters are a date range, a selection held on
' ColumnsButton, two checked combo lists, a sort choice and a summary flag. On load, dates come
' from the caller's editors or from the database, and both combos are bound and preselected.
' Get_Data_table runs two queries, matches rows by a key column and fills nine derived decimal
' columns. Many steps hand query text to DataAccess2 through the shared DataAccess.ControlTypeName
' field, so it must be set immediately before each call.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportFilterForm15
    ''' <summary>
    ''' All arguments are optional. The two DateEdit references are only read in Load, which copies
    ''' their current EditValue, so later edits on the caller's form are not seen here.
    ''' </summary>
    Sub New(Optional ByVal filterValue As String = "", Optional ByVal endDateSource As DevExpress.XtraEditors.DateEdit = Nothing, Optional ByVal startDateSource As DevExpress.XtraEditors.DateEdit = Nothing)
        InitializeComponent()
        ' A non-empty filterValue makes Load put ColumnsButton into "specific selection" mode with
        ' this value as its Tag.
        sessionFilter = filterValue
        sessionEndDate = endDateSource
        sessionStartDate = startDateSource
    End Sub
    Dim sessionFilter As String
    Dim sessionEndDate As DevExpress.XtraEditors.DateEdit
    Dim sessionStartDate As DevExpress.XtraEditors.DateEdit
    Dim pageIndex As Integer
    ''' <summary>
    ''' Set back to zero at the start of each preview.
    ''' </summary>
    Dim dgiaban As Decimal

    ''' <summary>
    ''' Sets StartDate to the latest of a fixed floor date and two scalar query results, ignoring
    ''' DBNull results. If both queries return DBNull or earlier dates, the floor stays and the
    ''' background is AliceBlue; otherwise it is Azure. Any exception is swallowed and leaves
    ''' StartDate unchanged.
    ''' </summary>
    Public Sub ApplyMinDate()
        Try
            ' Typed Object, so the comparisons below and at the colour test are late-bound between
            ' the scalar result and a Date.
            Dim formate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            ' ExecuteScalarObject is given the text just stored in the shared ControlTypeName
            ' field, so the assignment must come first.
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > formate Then formate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842126)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > formate Then formate = value
            End If
            ' Equality with the floor tells whether either query produced a later date, which
            ' picks the colour.
            If formate = CDate(CallerVerifier.GetString2(-1144842496)) Then Me.StartDate.BackColor = Color.AliceBlue Else Me.StartDate.BackColor = Color.Azure
            Me.StartDate.EditValue = formate
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ApplyMinDate for EndDate, keeping the earliest of a fixed ceiling date and two
    ''' scalar results. The background shows whether the ceiling was kept.
    ''' </summary>
    Public Sub ApplyMaxDate()
        Try
            Dim formate As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < formate Then formate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841921)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < formate Then formate = value
            End If
            If formate = CDate(CallerVerifier.GetString2(-1144841779)) Then Me.EndDate.BackColor = Color.AliceBlue Else Me.EndDate.BackColor = Color.Azure
            Me.EndDate.EditValue = formate
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReportFilterForm15_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 132 is checked first; on refusal the splash is closed and a message that
            ' includes 132 and AppHelper.AppInfo is shown before Close.
            If Not MainMenuHelper.IsFeatureAllowed(132, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 132 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If
            ' When SentinelValue is 784512 and the eighth CodeChars entry equals a stored string,
            ' a message is shown and the form closes.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If
            ' End date is filled before start date; each comes from the caller's editor when one
            ' was passed, otherwise from the database bounds.
            If sessionEndDate IsNot Nothing Then Me.EndDate.EditValue = sessionEndDate.EditValue Else ApplyMaxDate()
            If sessionStartDate IsNot Nothing Then Me.StartDate.EditValue = sessionStartDate.EditValue Else ApplyMinDate()
            Me.SortByCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            ' ColumnsButton doubles as state: Tag holds the selection list and TabIndex is a flag
            ' (1 = specific selection, 0 = none). Get_Data_table and both button handlers read
            ' that flag.
            If sessionFilter.Length > 0 Then
                Me.ColumnsButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)) & CallerVerifier.GetString2(-1144841590)
                Me.ColumnsButton.Tag = sessionFilter
                Me.ColumnsButton.TabIndex = 1
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
                ' Shows the translated caption with a count from a scalar query, using the same
                ' format string as the two count labels.
                Me.ColumnsButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                Me.ColumnsButton.Tag = String.Empty
                Me.ColumnsButton.TabIndex = 0
            End If
            Dim sd As String = String.Empty
            ' The list setting is used only when its boolean switch is on and the list is
            ' non-empty. Semicolons become commas so it can be spliced into the query, e.g. "a;b"
            ' becomes "a,b".
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString().Length > 0 Then sd = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString().Replace(";"c, ","c)
            ' The combo's query text is kept in its Tag, so it is bound from exactly the string
            ' built here.
            Me.FieldsCombo.Tag = CallerVerifier.GetString2(-1145008215) & IIf(sd.Length > 0, CallerVerifier.GetString2(-1144841013) & sd & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(Me.FieldsCombo, CStr(Me.FieldsCombo.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1145008310)
            ' Preselects items with a separator-joined column from another query; RefreshEditValue
            ' then updates the displayed text.
            Me.FieldsCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            Me.FieldsCombo.RefreshEditValue()
            Dim loaihdx As String = String.Empty
            ' Same settings-driven restriction as the fields list, but for RegionsCombo and under
            ' a different pair of setting names.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Length > 0 Then loaihdx = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString().Replace(";"c, ","c)
            Me.RegionsCombo.Tag = CallerVerifier.GetString2(-1145007889) & IIf(loaihdx.Length > 0, CallerVerifier.GetString2(-1144841228) & loaihdx & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(Me.RegionsCombo, CStr(Me.RegionsCombo.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144789208)
            Me.RegionsCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            Me.RegionsCombo.RefreshEditValue()
            ' Under the same sentinel test as above, but on the sixth CodeChars entry, SearchText
            ' gets a path built from the user name; otherwise the filter group is hidden. The
            ' preview repeats this test to choose a custom layout.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506) Then Me.SearchText.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1145007998)) Else Me.FiltersGroup.Visible = False
        Catch ex As Exception
            ' Any load error is shown as a timed alert, with 10000 as the duration argument.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' In Finally, so the form is translated even when loading fails part way.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the sorted, computed table, or Nothing when the first query yields no table or any
    ''' step throws. Callers test for Nothing.
    ''' </summary>
    Private Function Get_Data_table() As DataTable
        Try
            Dim dt1 As New DataTable
            Dim dt As New DataTable
            ' DataAccess.IsDirty chooses between two fragments in two places. TabIndex 0 uses a
            ' fixed fragment; otherwise the ColumnsButton Tag list is spliced in. The dates come
            ' from the editors' displayed Text. An empty FieldsCombo value takes an alternate
            ' fragment instead of the list.
            Dim sSql As String = CallerVerifier.GetString2(-1145008014) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1145007662), CallerVerifier.GetString2(-1145007686)) & CallerVerifier.GetString2(-1145007724) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840938), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1145007797) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840483), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1145007826) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840522), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1145007847) & CallerVerifier.GetString2(-1145007414) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1145007522) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1145007570), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1145007562) & CallerVerifier.GetString2(-1145007591) & CallerVerifier.GetString2(-1145007240) & CallerVerifier.GetString2(-1145006921) & CallerVerifier.GetString2(-1145006604) & IIf(Me.ColumnsButton.TabIndex = 0, CallerVerifier.GetString2(-1144840267), CallerVerifier.GetString2(-1144840341) & Me.ColumnsButton.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1145006447) & AppHelper.FormatQuotedDate(Me.EndDate.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(Me.StartDate.Text) & CallerVerifier.GetString2(-1144219520) & IIf(Me.FieldsCombo.EditValue.ToString() = String.Empty, CallerVerifier.GetString2(-1145006476), CallerVerifier.GetString2(-1145006546) & Me.FieldsCombo.EditValue.ToString() & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1145006592) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1145007662), CallerVerifier.GetString2(-1145006139)) & CallerVerifier.GetString2(-1145006149) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840938), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144066343) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840483), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144066343) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840522), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1145006183) & CallerVerifier.GetString2(-1145006210)
            ' The table name given here is the name later used to find this table in the preview
            ' DataSet relation.
            dt = DataAccess2.FillDataTable(sSql, CallerVerifier.GetString2(-1144192324))
            If dt Is Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1145006244)), 10000)
                Get_Data_table = Nothing
                Exit Function
            End If
            ' The second query reuses the ColumnsButton filter and the date range, adds the
            ' RegionsCombo list, and adds one more fragment only when IncludeAllCheck is checked.
            sSql = CallerVerifier.GetString2(-1145005843) & IIf(Me.ColumnsButton.TabIndex = 0, CallerVerifier.GetString2(-1144840267), CallerVerifier.GetString2(-1144840341) & Me.ColumnsButton.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1145005561) & AppHelper.FormatQuotedDate(Me.EndDate.Text) & CallerVerifier.GetString2(-1145005059) & AppHelper.FormatQuotedDate(Me.StartDate.Text) & CallerVerifier.GetString2(-1144219520) & IIf(Me.RegionsCombo.EditValue.ToString() = String.Empty, CallerVerifier.GetString2(-1145005100), CallerVerifier.GetString2(-1145005172) & Me.RegionsCombo.EditValue.ToString() & CallerVerifier.GetString2(-1144051193)) & IIf(Me.IncludeAllCheck.Checked, CallerVerifier.GetString2(-1145005212), String.Empty) & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1145005231) & CallerVerifier.GetString2(-1145006210)
            dt1 = DataAccess2.FillDataTable(sSql, CallerVerifier.GetString2(-1144192324))
            ' The primary key lets Rows.Find look up rows below. Duplicate values in that column
            ' make the assignment throw, which lands in the Catch and returns Nothing.
            dt1.PrimaryKey = {dt1.Columns(CallerVerifier.GetString2(-1144212385))}
            ' Nine decimal result columns are added to the first table before the loop writes
            ' them.
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008648), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008731), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008800), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008803), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008870), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008399), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008456), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145008519), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1145005290), True, String.Empty, 0, -1)
            Me.Refresh()
            Me.ProgressBar.Properties.Step = 1
            Me.ProgressBar.Properties.PercentView = False
            ' The range is 0 to the row count with step 1, so each row advances the bar by one.
            Me.ProgressBar.Properties.Maximum = dt.Rows.Count
            Me.ProgressBar.Properties.Minimum = 0
            Me.ProgressBar.EditValue = 0
            For Each dr As DataRow In dt.Rows
                Me.ProgressBar.PerformStep()
                Dim dongia As Decimal
                ' Null or empty values count as zero.
                If Not AppHelper.IsNullOrEmptyValue(dr.Item(CallerVerifier.GetString2(-1145004839))) Then dongia = CDec(dr.Item(CallerVerifier.GetString2(-1145004839))) Else dongia = 0
                Dim slg As Decimal
                If Not AppHelper.IsNullOrEmptyValue(dr.Item(CallerVerifier.GetString2(-1144155324))) Then slg = CDec(dr.Item(CallerVerifier.GetString2(-1144155324))) Else slg = 0
                ' Rows with dongia of zero are skipped, so their added columns are not written by
                ' this loop.
                If dongia <> 0 Then
                    ' Example: slg 1000 and dongia 3 give 333.333…, rounded to 333.33.
                    Dim ALOsoluong As Decimal = Math.Round(slg / dongia, 2, MidpointRounding.AwayFromZero)
                    dr.BeginEdit()
                    dr.Item(CallerVerifier.GetString2(-1145008648)) = ALOsoluong
                    dr.Item(CallerVerifier.GetString2(-1145008800)) = dongia
                    ' Recomputed from the rounded quotient, so it can differ from slg: 3 × 333.33
                    ' = 999.99.
                    dr.Item(CallerVerifier.GetString2(-1145008803)) = Math.Round(dongia * ALOsoluong, 2, MidpointRounding.AwayFromZero)
                    Dim dongiaban As Decimal
                    Dim soluongban As Decimal = 0
                    ' Looks up the second query's row with the same key value; with no match, both
                    ' dongiaban and soluongban stay zero.
                    Dim AlO_IF As DataRow = dt1.Rows.Find(dr.Item(CallerVerifier.GetString2(-1144212385)))
                    If AlO_IF Is Nothing Then
                        dongiaban = 0
                        soluongban = 0
                    Else
                        dongiaban = AppHelper.ParseRoundedDecimal(AlO_IF.Item(CallerVerifier.GetString2(-1145004866)), 8)
                        ' Both values are parsed at 8 decimals before dividing; a zero dongiaban
                        ' leaves soluongban at zero.
                        If dongiaban <> 0 Then soluongban = Math.Round(AppHelper.ParseRoundedDecimal(AlO_IF.Item(CallerVerifier.GetString2(-1144155324)), 8) / dongiaban, 2, MidpointRounding.AwayFromZero)
                    End If
                    dr.Item(CallerVerifier.GetString2(-1145008731)) = soluongban
                    dr.Item(CallerVerifier.GetString2(-1145008870)) = dongiaban
                    ' Multiplies by ALOsoluong from the first query, not by soluongban. Example:
                    ' 2.5 × 333.33 = 833.325, rounded away from zero to 833.33.
                    dr.Item(CallerVerifier.GetString2(-1145008399)) = Math.Round(dongiaban * ALOsoluong, 2, MidpointRounding.AwayFromZero)
                    dr.Item(CallerVerifier.GetString2(-1145008456)) = dr.Item(CallerVerifier.GetString2(-1144279391))
                    ' dr.Item returns Object, so this multiplication and the next line rely on
                    ' late binding.
                    dr.Item(CallerVerifier.GetString2(-1145008519)) = Math.Round(dr.Item(CallerVerifier.GetString2(-1145008456)) * ALOsoluong, 2, MidpointRounding.AwayFromZero)
                    ' Adds a percentage of the previous column. Example: 100 with a rate of 10
                    ' gives 100 + 100 × 10 / 100 = 110.
                    dr.Item(CallerVerifier.GetString2(-1145005290)) = Math.Round(dr.Item(CallerVerifier.GetString2(-1145008519)) + (dr.Item(CallerVerifier.GetString2(-1145008519)) * dr.Item(CallerVerifier.GetString2(-1144125052))) / 100, 2, MidpointRounding.AwayFromZero)
                    dr.EndEdit()
                End If
            Next

            Dim dv As DataView = dt.DefaultView
            ' The sort expression is the chosen column plus one of two stored suffixes, picked by
            ' SummaryCheck.
            dv.Sort = Me.SortByCombo.EditValue & IIf(Me.SummaryCheck.Checked, CallerVerifier.GetString2(-1144789034), CallerVerifier.GetString2(-1144789086))
            ' ToTable captures the view's sorted order as a new table, and Copy detaches it from
            ' the view.
            Get_Data_table = dv.ToTable().Copy()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
            Get_Data_table = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds a DataSet around the computed table and previews either a layout loaded from
    ''' SearchText or the built-in ListingReport13.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            ' CallByName reads a property named by a stored string from the Tag. A zero result
            ' while in specific-selection mode warns and stops before any query runs.
            If CallByName(Me.ColumnsButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And Me.ColumnsButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            dgiaban = 0
            Dim ds As System.Data.DataSet
            Dim xp3 As DevExpress.XtraReports.UI.XtraReport
            Dim xrRtf12 As ListingReport13
            ' Runs before the wait form is shown, so the query and row loop run without a splash.
            Dim dt As DataTable = Get_Data_table()
            If dt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1145004905)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ds = New System.Data.DataSet
            ds.Tables.Add(dt.Copy)
            ' Table order matters: the report's DataMember is the first table, followed by a
            ' settings summary and a label-line table.
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)
            ds.Tables.Add(DataAccess2.FillDataTable(ExportHelper.BuildLabelLine(String.Empty, String.Empty), CallerVerifier.GetString2(-1144109987)).Copy)
            ' Relates the main table to the label table by the key column and another stored
            ' column. AddRelation returns the DataSet, which is assigned back.
            ds = DataAccess2.AddRelation(ds, ds.Tables(CallerVerifier.GetString2(-1144192324)), ds.Tables(CallerVerifier.GetString2(-1144109987)), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1145002010), False, CallerVerifier.GetString2(-1144054754))
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506) Then
                ' A Nothing result from LoadReportLayout skips the preview without a message.
                xp3 = GridHelper.LoadReportLayout(Me.SearchText.Text, False)
                If xp3 IsNot Nothing Then
                    ' Both report variants receive the same two date parameters from the editors'
                    ' EditValue.
                    xp3.Parameters(CallerVerifier.GetString2(-1144180139)).Value = Me.EndDate.EditValue
                    xp3.Parameters(CallerVerifier.GetString2(-1144179718)).Value = Me.StartDate.EditValue
                    xp3.DataSource = ds
                    xp3.DataMember = ds.Tables(0).TableName
                    TranslationModule.TranslateReport(xp3)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xp3)
                End If
            Else
                xrRtf12 = New ListingReport13
                xrRtf12.Parameters(CallerVerifier.GetString2(-1144180139)).Value = Me.EndDate.EditValue
                xrRtf12.Parameters(CallerVerifier.GetString2(-1144179718)).Value = Me.StartDate.EditValue
                xrRtf12.DataSource = ds
                xrRtf12.DataMember = ds.Tables(0).TableName
                TranslationModule.TranslateReport(xrRtf12)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xrRtf12)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
            SplashScreenManager.CloseForm(False)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the computed table in a GridForm8 owned by this form, behind the same selection guard
    ''' as the preview.
    ''' </summary>
    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If CallByName(Me.ColumnsButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And Me.ColumnsButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Sub still runs Finally, so the wait cursor is restored.
                Exit Sub
            End If
            Dim f_dmy As GridForm8
            Dim dt As DataTable = Get_Data_table()
            ' The three field-name lists are passed to GridForm8 together with the table.
            Dim fieldinsertview As New List(Of String)
            Dim fieldinsert As New List(Of String)
            Dim fieldupdate As New List(Of String)
            fieldinsertview.Add(CallerVerifier.GetString2(-1144512472))
            fieldinsert.Add(CallerVerifier.GetString2(-1144101327))
            fieldupdate.Add(CallerVerifier.GetString2(-1144789137))
            fieldupdate.Add(CallerVerifier.GetString2(-1144212385))
            ' A new grid window is created only when ActivateOwnedForm returns False for the
            ' stored form name.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                f_dmy = New GridForm8(String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144789125)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, fieldinsertview, fieldinsert, fieldupdate, Nothing, dt)
                Me.AddOwnedForm(f_dmy)
                f_dmy.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes both dates from the database, ignoring any caller editors, and re-applies the
    ''' preselected regions. The region items themselves are not rebound, and any error is
    ''' swallowed.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            ApplyMaxDate()
            ApplyMinDate()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144789208)
            Me.RegionsCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            Me.RegionsCombo.RefreshEditValue()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RegionsCombo_EditValueChanged(sender As Object, e As EventArgs) Handles RegionsCombo.EditValueChanged
        Try
            Dim vats As Short
            ' Counts the comma-separated items, e.g. "a,b,c" gives 3 and an empty value gives 0. A
            ' count beyond the Short range throws and is swallowed, leaving the label unchanged.
            If Me.RegionsCombo.EditValue = String.Empty Then vats = 0 Else vats = CShort(Me.RegionsCombo.EditValue.ToString().Split(","c).Length)
            Me.RegionCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), vats)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ColumnsButton_Click(sender As Object, e As EventArgs) Handles ColumnsButton.Click
        ' The dialog receives ColumnsButton itself along with the translated caption used in Load.
        ' It is shown modally and then disposed.
        Dim f_df As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Me.ColumnsButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
        Me.AddOwnedForm(f_df)
        f_df.ShowDialog()
        f_df.Dispose()
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        ' The current path is passed to the browse helper, and its result replaces SearchText.
        Me.SearchText.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), Me.SearchText.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub SummaryCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SummaryCheck.CheckedChanged
        AppHelper.UpdateCheckLabel(Me.SummaryCheck)
    End Sub

    Private Sub FieldsCombo_EditValueChanged(sender As Object, e As EventArgs) Handles FieldsCombo.EditValueChanged
        Try
            Dim vats As Short
            ' Same counting rule as RegionsCombo, shown in FilterLabel.
            If Me.FieldsCombo.EditValue = String.Empty Then vats = 0 Else vats = CShort(Me.FieldsCombo.EditValue.ToString().Split(","c).Length)
            Me.FilterLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), vats)
        Catch ex As Exception

        End Try
    End Sub
End Class
