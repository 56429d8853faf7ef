' Collects a date range, category and product selections and optional product, region and type
' filters, then either previews a report or passes a filter string to a licensed report launcher.
' On load it checks feature access, fills the two date editors either from editors handed to the
' constructor or from three scalar queries, and binds two checked lists to queries kept in their
' Tag. Preview builds a DataSet from the main query, an optional detail table related through a
' shared column, and a settings summary, then binds it to a layout loaded from the path in
' SearchBox or to an InvoiceListReport. DataAccess.IsDirty decides whether the main query is the
' shorter text from getSQL or the longer one from getSQLL, which also appends the clause from
' getFilterSql. myCategory is cleared and refilled each time a query or export string is built, so
' it only holds the latest selection.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors

Public NotInheritable Class ReportFilterForm20

    Private idRep As String
    ''' <summary>
    ''' Optional editors from the caller; when set, Load copies their values into StartDateEdit and
    ''' EndDateEdit instead of querying the database.
    ''' </summary>
    Private date1 As DateEdit
    Private date2 As DateEdit
    Private mk As Int32
    ''' <summary>
    ''' Scratch list rebuilt by ExportButton_Click, getSQL and getSQLL: category list value, product
    ''' list value, and one extra entry when IncludeAllCheck is checked, later merged by
    ''' AppHelper.JoinNonBlank.
    ''' </summary>
    Private myCategory As List(Of String)

    ''' <summary>
    ''' Every parameter is optional; passing Nothing for a date editor makes Load compute that date
    ''' from the database instead.
    ''' </summary>
    Public Sub New(Optional ByVal _idRep As String = "", Optional ByVal _date1 As DateEdit = Nothing, Optional ByVal _date2 As DateEdit = Nothing)
        myCategory = New List(Of String)

        InitializeComponent()

        idRep = _idRep
        date1 = _date1
        date2 = _date2
    End Sub

    Public Sub RefreshEndDate()
        Try
            ' maxDate starts at a fixed baseline date, and each non-null query result later than
            ' it replaces it, so the result is the latest of the baseline and the three values;
            ' e.g. results D1 and D3 with D2 null give D3 when D3 is after both D1 and the
            ' baseline.
            Dim maxDate As Object = CDate(CallerVerifier.GetString2(-1144842496))

            ' The query text goes through the shared DataAccess.ControlTypeName field, which each
            ' of the three steps overwrites before its own call.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A DBNull result (no value from the query) is skipped, so only real dates take part
            ' in the late-bound comparison.
            If Not value Is DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842126)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793094)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If

            ' The colour shows whether any query moved the date: AliceBlue when the baseline
            ' survived, Azure when a queried date replaced it.
            If maxDate = CDate(CallerVerifier.GetString2(-1144842496)) Then EndDateEdit.BackColor = Color.AliceBlue Else EndDateEdit.BackColor = Color.Azure
            ' EditValue is assigned only after all three queries, so an exception anywhere above
            ' leaves the editor unchanged and the empty Catch hides it.
            EndDateEdit.EditValue = maxDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of RefreshEndDate: keeps the earliest of a fixed baseline and three queried dates,
    ''' with the same null skipping, colour rule and silent failure.
    ''' </summary>
    Public Sub RefreshStartDate()
        Try
            Dim minDate As Object = CDate(CallerVerifier.GetString2(-1144841779))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                ' Keeps the smaller value, so minDate only moves earlier than the baseline.
                If value < minDate Then minDate = value
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841921)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then minDate = value
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793255)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then minDate = value
            End If

            If minDate = CDate(CallerVerifier.GetString2(-1144841779)) Then StartDateEdit.BackColor = Color.AliceBlue Else StartDateEdit.BackColor = Color.Azure
            StartDateEdit.EditValue = minDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the access checks, seeds dates, combos and lists, and chooses between the custom layout
    ''' footer and the built-in report; translation happens in Finally whatever the outcome.
    ''' </summary>
    Private Sub ReportFilterForm20_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Feature 135 gate: on refusal the splash screen is closed first so the error box is
            ' not hidden behind it, then the message shows the feature number and
            ' AppHelper.AppInfo before the form closes.
            If MainMenuHelper.IsFeatureAllowed(135, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(135) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Second gate: when SentinelValue is 784512 and the character at index 7 of
            ' FormLauncher.CodeChars matches a fixed string, an error is shown and the form
            ' closes.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Called before any query text is built, since getSQL and getSQLL concatenate
            ' MainMenuHelper.EditionName.
            MainMenuHelper.GetEditionName()

            ' Caller-supplied editors win; without them the dates come from the database through
            ' RefreshStartDate and RefreshEndDate.
            If Not date1 Is Nothing Then StartDateEdit.EditValue = date1.EditValue Else RefreshStartDate()
            If Not date2 Is Nothing Then EndDateEdit.EditValue = date2.EditValue Else RefreshEndDate()
            ' ProductCombo holds translated display text; getValueFromcmbN later maps that text
            ' back to the code used in the filter clause.
            ProductCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            RegionCombo.EditValue = String.Empty
            TypeCombo.EditValue = String.Empty

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
            ' The button caption is the translated label formatted with a count returned by a
            ' scalar query.
            SelectionButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' Tag and TabIndex act as state for the extended selection: TabIndex 0 means none, and
            ' TabIndex 1 with an empty Tag blocks preview and export; the button is handed to
            ' PageSelectorForm in SelectionButton_Click.
            SelectionButton.Tag = String.Empty
            SelectionButton.TabIndex = 0

            Dim myTipoPallet As String = String.Empty
            ' The extra list is used only when the boolean setting is true and the list setting is
            ' non-empty; semicolons become commas so the list can go straight into the query.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                myTipoPallet = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The list query is stored in the control's Tag and then handed to
            ' BindCheckedComboBoxToQuery; the optional clause is inserted only when myTipoPallet
            ' has text.
            Me.CategoryList.Tag = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841677) & IIf(myTipoPallet.Length > 0, CallerVerifier.GetString2(-1144841228) & myTipoPallet & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(Me.CategoryList, CStr(Me.CategoryList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            Dim myTipoPartita As String = String.Empty
            ' Same pattern as the category list, with its own pair of settings feeding the product
            ' list query.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0 Then
                myTipoPartita = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
            End If
            Me.ProductList.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841418) & IIf(myTipoPartita.Length > 0, CallerVerifier.GetString2(-1144841013) & myTipoPartita & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(Me.ProductList, CStr(Me.ProductList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            ' Checking every item after binding makes the default selection "all", which also
            ' feeds the count labels through the EditValueChanged handlers when the value changes.
            CategoryList.CheckAll()
            ProductList.CheckAll()

            ' Uses the same sentinel test as PreviewButton_Click with index 5, so the footer and
            ' its layout path show only when preview will load a custom layout.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                SearchBox.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1144952841))
            Else
                FooterGroup.Visible = False
            End If

        Catch ex As Exception
            ' Load errors appear as a timed alert lasting 10000 ms instead of a modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form is translated even after an error.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the DataSet and shows either the custom layout or InvoiceListReport; an
    ''' OperationCanceledException from getFilterSql ends it silently because the user already saw
    ''' the reason.
    ''' </summary>
    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click

        Dim mds As DataSet
        Dim dt As DataTable

        Try
            Cursor = Cursors.WaitCursor

            ' Extended selection is switched on (TabIndex 1) but nothing was picked (empty Tag),
            ' so the user is warned and the handler exits; Finally still restores the cursor.
            If SelectionButton.Tag.ToString.Length = 0 And SelectionButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            dt = New DataTable
            dt = DataAccess2.FillDataTable(getSQL(), CallerVerifier.GetString2(-1144192324))
            mds = New DataSet
            ' A copy is added so the DataSet gets its own table, independent of any DataSet the
            ' filled table may already belong to.
            mds.Tables.Add(dt.Copy)

            ' The detail table and relation are added only when the character at index 0 of
            ' FormLauncher.CodeChars matches the fixed string.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                dt = getDetailTable()
                mds.Tables.Add(dt.Copy)

                Dim rel As DataRelation
                Dim parentCols, childCols As DataColumn()

                ' Null columns of each detail row are filled with defaults before the relation is
                ' created.
                For Each row As DataRow In mds.Tables(CallerVerifier.GetString2(-1144952923)).Rows
                    DataAccess.FillNullColumnsWithDefaults(row, False)
                Next

                parentCols = New DataColumn() {mds.Tables(CallerVerifier.GetString2(-1144192324)).Columns(CallerVerifier.GetString2(-1144952934))}
                childCols = New DataColumn() {mds.Tables(CallerVerifier.GetString2(-1144952923)).Columns(CallerVerifier.GetString2(-1144952934))}
                ' With createConstraints set to False no unique or foreign-key constraints are
                ' created, so detail rows with no matching parent do not make Relations.Add fail.
                rel = New DataRelation(CallerVerifier.GetString2(-1144952983), parentCols, childCols, False)
                mds.Relations.Add(rel)
            End If

            ' The settings summary table is added last, so the main query table stays at index 0
            ' for DataMember.
            mds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                ' Layout file from SearchBox; when LoadReportLayout returns Nothing, no preview is
                ' shown and no error is raised.
                Dim rp As XtraReport = GridHelper.LoadReportLayout(SearchBox.Text, False)

                If Not rp Is Nothing Then
                    rp.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                    rp.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                    rp.DataSource = mds
                    rp.DataMember = mds.Tables(0).TableName

                    ' With ShowDetailsCheck cleared, the detail band and group header are hidden;
                    ' a loaded layout may lack either band, hence the null checks here.
                    If Not Me.ShowDetailsCheck.Checked Then
                        'Disabilito detail quantita
                        Dim detlBandColorDetlQty As New DetailBand
                        detlBandColorDetlQty = rp.Report.Bands.GetBandByType(GetType(DetailBand))
                        If detlBandColorDetlQty IsNot Nothing Then detlBandColorDetlQty.Visible = False

                        'Disabilito Header
                        Dim detlBandColorHQty As New GroupHeaderBand
                        ' Looked up by BandKind here, whereas the built-in report branch looks the
                        ' group header up by name.
                        detlBandColorHQty = rp.Report.Bands(BandKind.GroupHeader)
                        If detlBandColorHQty IsNot Nothing Then detlBandColorHQty.Visible = False
                    End If

                    TranslationModule.TranslateReport(rp)

                    rp.ShowPreview()
                End If
            Else
                ' Built-in report path, used whenever the custom-layout condition fails; same
                ' parameters, data binding and band hiding as above.
                Dim rp As InvoiceListReport = New InvoiceListReport
                rp.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                rp.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                rp.DataSource = mds
                rp.DataMember = mds.Tables(0).TableName

                If Not Me.ShowDetailsCheck.Checked Then

                    'Disabilito detail quantita
                    Dim detlBandColorDetlQty As New DetailBand
                    detlBandColorDetlQty = rp.Report.Bands.GetBandByType(GetType(DetailBand))
                    detlBandColorDetlQty.Visible = False

                    'Disabilito Header
                    Dim detlBandColorHQty As New GroupHeaderBand
                    detlBandColorHQty = rp.Report.Bands(CallerVerifier.GetString2(-1144795483))
                    detlBandColorHQty.Visible = False
                End If

                TranslationModule.TranslateReport(rp)

                rp.ShowPreview()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            ' Other failures show a fixed prefix plus the exception message for 10000 ms.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try

    End Sub


    ''' <summary>
    ''' Instead of previewing, sends a filter string to FormLauncher.ShowLicensedReport, built from
    ''' the same selections as getSQL but without EditionName or the getFilterSql clause.
    ''' </summary>
    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportButton.Click

        Try
            Cursor = Cursors.WaitCursor

            'Verify the extended search
            If SelectionButton.Tag.ToString.Length = 0 And SelectionButton.TabIndex = 1 Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Rebuilt here as well because the shared list may still hold values from an earlier
            ' query build.
            myCategory.Clear()
            myCategory.Add(CStr(Me.CategoryList.EditValue))
            myCategory.Add(CStr(Me.ProductList.EditValue))
            If Me.IncludeAllCheck.Checked = True Then myCategory.Add(CallerVerifier.GetString2(-1144806644))

            ' The string combines the quoted joined selections, both dates formatted by
            ' FormatQuotedDate, and the SelectionButton Tag only when TabIndex is non-zero.
            FormLauncher.ShowLicensedReport(Me, CStr(CallerVerifier.GetString2(-1144807845) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(myCategory))) & CallerVerifier.GetString2(-1144807901) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144807920) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(SelectionButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144807487) & SelectionButton.Tag & CallerVerifier.GetString2(-1144051193))), CallerVerifier.GetString2(-1144195291), String.Empty)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Fills a table named the same as the child table used by the relation in PreviewButton_Click.
    ''' </summary>
    Private Function getDetailTable() As DataTable
        Return DataAccess2.FillDataTable(CallerVerifier.GetString2(-1144953045), CallerVerifier.GetString2(-1144952923))
    End Function

    ''' <summary>
    ''' DataAccess.IsDirty picks the query: when set, getSQLL with its extra joins and filter
    ''' clause; otherwise the shorter text below.
    ''' </summary>
    Private Function getSQL() As String

        If DataAccess.IsDirty Then

            Return getSQLL()
        Else

            myCategory.Clear()
            myCategory.Add(CStr(Me.CategoryList.EditValue))
            myCategory.Add(CStr(Me.ProductList.EditValue))
            If Me.IncludeAllCheck.Checked = True Then myCategory.Add(CallerVerifier.GetString2(-1144806644))
            ' EditionName is inserted five times between fixed fragments, then the selections,
            ' dates and optional Tag clause follow, as in the export string.
            Return CallerVerifier.GetString2(-1144952398) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803097) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803295) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144802950) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(myCategory))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(SelectionButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & SelectionButton.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520)
        End If
    End Function

    ''' <summary>
    ''' Longer variant of getSQL: EditionName is inserted seven times, and the getFilterSql clause
    ''' is appended at the end, so it can raise OperationCanceledException.
    ''' </summary>
    Private Function getSQLL() As String

        myCategory.Clear()
        myCategory.Add(CStr(Me.CategoryList.EditValue))
        myCategory.Add(CStr(Me.ProductList.EditValue))
        If Me.IncludeAllCheck.Checked = True Then myCategory.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1144949116) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803097) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1144803295) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1145009493) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1145023194) & MainMenuHelper.EditionName &
                    CallerVerifier.GetString2(-1145009169) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(myCategory))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(SelectionButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & SelectionButton.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) & getFilterSql()
    End Function

    ''' <summary>
    ''' Create the where section to filtered the result
    ''' </summary>
    ''' <returns>String</returns>
    Private Function getFilterSql() As String
        ' Stays unassigned only on paths that return early or throw, so the final Return always
        ' has a value.
        Dim retsql As String

        Try
            Dim cmbEssico As String = String.Empty
            Dim operatoreEssicco As String = String.Empty
            Dim umiditaEssica As String = String.Empty

            ' Each combo's display text is mapped to its internal code; a blank result means no
            ' filter from that combo.
            cmbEssico = getValueFromcmbN(ProductCombo)
            operatoreEssicco = getValueFromcmbN(RegionCombo)
            umiditaEssica = getValueFromcmbN(TypeCombo)

            ' Filters must be chosen in order: region or type needs a product, and type also needs
            ' a region; a violation shows an error and cancels.
            If (operatoreEssicco.Length > 0 Or umiditaEssica.Length > 0) And cmbEssico.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' OperationCanceledException skips the generic Catch below, reaches
                ' PreviewButton_Click, and is swallowed there after the message.
                Throw New OperationCanceledException()
            End If

            If umiditaEssica.Length > 0 And operatoreEssicco.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If cmbEssico.Length > 0 Then
                ' The check box selects one of two fixed suffixes after the chosen value; region
                ' and type follow the same rule with their own check boxes.
                retsql = CallerVerifier.GetString2(-1144148638) & cmbEssico & IIf(ProductCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                ' Without a product choice no filter clause is produced at all, whatever the other
                ' two combos hold.
                Return String.Empty
            End If

            If operatoreEssicco.Length > 0 Then
                retsql += CallerVerifier.GetString2(-1144066343) & operatoreEssicco & IIf(RegionCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If

            If umiditaEssica.Length > 0 Then
                retsql += CallerVerifier.GetString2(-1144066343) & umiditaEssica & IIf(TypeCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If

        Catch ex As OperationCanceledException
            Throw
        Catch
            ' Any other error gives an empty clause, so the query runs without these filters.
            Return String.Empty
        End Try

        Return retsql

    End Function

    ''' <summary>
    ''' Compares EditValue with translated display texts in order and returns the untranslated code
    ''' for the first match; no match yields String.Empty.
    ''' </summary>
    Private Function getValueFromcmbN(ByVal _cmb As ComboBoxEdit) As String

        Dim EditValType As Object = _cmb.EditValue

        ' The first value is compared untranslated and returned as is.
        If EditValType = CallerVerifier.GetString2(-1144099425) Then Return CallerVerifier.GetString2(-1144099425)
        If EditValType = TranslationModule.Translate(CallerVerifier.GetString2(-1144838959)) Then Return CallerVerifier.GetString2(-1144838959)
        ' From here on the returned code differs from the text that was compared.
        If EditValType = TranslationModule.Translate(CallerVerifier.GetString2(-1144212439)) Then Return CallerVerifier.GetString2(-1144798656)
        If EditValType = TranslationModule.Translate(CallerVerifier.GetString2(-1144250686)) Then Return CallerVerifier.GetString2(-1144798663)
        If EditValType = TranslationModule.Translate(CallerVerifier.GetString2(-1144281934)) Then Return CallerVerifier.GetString2(-1144223305)
        If EditValType = TranslationModule.Translate(CallerVerifier.GetString2(-1144106731)) Then Return CallerVerifier.GetString2(-1144099841)

        Return String.Empty

    End Function

    ''' <summary>
    ''' Each of the three check boxes refreshes its own caption through AppHelper.UpdateCheckLabel
    ''' whenever its value changes.
    ''' </summary>
    Private Sub ProductCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProductCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ProductCheck)
    End Sub

    Private Sub RegionCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RegionCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(RegionCheck)
    End Sub

    Private Sub TypeCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TypeCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(TypeCheck)
    End Sub

    ''' <summary>
    ''' Re-queries both dates even when the constructor supplied editors, re-checks every list item
    ''' and turns IncludeAllCheck back on; the combos and SelectionButton state are left as they
    ''' are.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click
        RefreshStartDate()
        RefreshEndDate()
        CategoryList.CheckAll()
        ProductList.CheckAll()
        IncludeAllCheck.Checked = True
    End Sub

    Private Sub CategoryList_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CategoryList.EditValueChanged
        Try

            Dim myCount As Int16
            ' An empty value gives 0; otherwise the count is the number of comma-separated parts,
            ' e.g. "a, b, c" gives 3. Any error leaves the label unchanged.
            If CategoryList.EditValue = String.Empty Then
                myCount = 0

            Else
                myCount = CategoryList.EditValue.ToString.Split(","c).Length
            End If

            CategoryCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), myCount)
        Catch
        End Try

    End Sub

    Private Sub ProductList_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProductList.EditValueChanged
        Try

            Dim myCount As Int16
            ' Same counting rule as the category list, written to ProductCountLabel.
            If ProductList.EditValue = String.Empty Then
                myCount = 0

            Else
                myCount = ProductList.EditValue.ToString.Split(","c).Length
            End If

            ProductCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), myCount)
        Catch
        End Try
    End Sub


    Private Sub SelectionButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectionButton.Click

        ' Shown modally as an owned form and given SelectionButton, whose Tag and TabIndex preview
        ' and export read afterwards.
        Using frm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Me.SelectionButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
            Me.AddOwnedForm(frm)
            frm.ShowDialog()
            Me.RemoveOwnedForm(frm)
        End Using
    End Sub

    Private Sub ClearSearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSearchButton.Click
        ' Opens a file browser starting from the current path; the chosen file replaces
        ' SearchBox.Text, which preview loads as the report layout.
        SearchBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), SearchBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

End Class
