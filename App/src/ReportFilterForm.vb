' Collects report filters (a date range, pages, categories, products and up to three sort levels)
' and turns them into query text that loads a master table and a detail table into one DataSet.
' That DataSet is then shown either as a report preview or in a grid viewer. Load seeds the
' controls, taking the date defaults from SetFromDateToMinimum and SetToDateToMaximum. Both action
' buttons run the same pipeline: pick the SqlClient or OleDb path by DataAccess.IsDirty, fill the
' master and detail tables, optionally narrow the master view with a key filter, optionally
' prepend one opening-amount row per master row, then relate the tables. The query builders share
' the conditionValues list, and AreAllPagesChecked depends on the checkedItemCount that the
' PageSelector change handler keeps current.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportFilterForm
    ''' <summary>
    ''' Page list passed in by the caller; when it is non-empty, Load assigns it to PageSelector
    ''' instead of checking every page.
    ''' </summary>
    Dim initialPages As String
    ''' <summary>
    ''' Optional editor from the opening form; when it is supplied, Load copies its EditValue and
    ''' skips the database minimum lookup.
    ''' </summary>
    Dim sourceFromDate As DateEdit
    Dim sourceToDate As DateEdit
    ''' <summary>
    ''' Number of comma-separated entries in PageSelector's value, kept by
    ''' PageSelector_EditValueChanged; AreAllPagesChecked compares it with the item count.
    ''' </summary>
    Dim checkedItemCount As Integer
    ''' <summary>
    ''' Scratch list shared by the four filter and detail query builders; each one clears it first,
    ''' so values never carry over from an earlier call.
    ''' </summary>
    Dim conditionValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Every argument is optional; when a date editor is Nothing, Load computes that bound from the
    ''' database instead.
    ''' </summary>
    Public Sub New(Optional pages As String = "", Optional fromDate As DateEdit = Nothing, Optional toDate As DateEdit = Nothing)
        Me.InitializeComponent()
        initialPages = pages
        sourceFromDate = fromDate
        sourceToDate = toDate
    End Sub
    ''' <summary>
    ''' Starts from a fixed date parsed from a stored string, then runs three scalar queries in turn
    ''' and keeps the largest non-null result. For example, with results null, D1 (later than the
    ''' start) and D2 (earlier than D1), the result is D1 and the back color becomes Azure.
    ''' </summary>
    Public Sub SetToDateToMaximum()
        Try
            ' maxDate is an Object, so the comparisons below are late-bound and depend on each
            ' query returning a value comparable to a Date.
            Dim maxDate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            ' The query text goes through the shared DataAccess.ControlTypeName field, which each
            ' of the three steps overwrites before executing.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A DBNull result, such as an aggregate over no rows, leaves the running maximum
            ' unchanged.
            If Not value Is DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368720)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368325)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxDate Then maxDate = value
            End If

            ' AliceBlue marks that no query produced a later date than the fixed start, and Azure
            ' that one did.
            If (maxDate = CDate(CallerVerifier.GetString2(-1144842496))) Then
                Me.ToDateEdit.BackColor = Color.AliceBlue
            Else
                Me.ToDateEdit.BackColor = Color.Azure
            End If
            ' The empty Catch means a failing query leaves the editor with whatever value and
            ' color it had before.
            Me.ToDateEdit.EditValue = maxDate
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Mirror of SetToDateToMaximum: it keeps the smallest non-null result of three scalar queries,
    ''' starting from a fixed stored date, and colors FromDateEdit the same way.
    ''' </summary>
    Public Sub SetFromDateToMinimum()
        Try
            Dim minDate As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                ' Late-bound comparison on Object; a result earlier than the current minimum
                ' replaces it.
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368464)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368069)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then minDate = value
            End If

            ' An unchanged minimum means no query returned an earlier date, so the editor gets the
            ' AliceBlue marker color.
            If (minDate = CDate(CallerVerifier.GetString2(-1144841779))) Then
                Me.FromDateEdit.BackColor = Color.AliceBlue
            Else
                Me.FromDateEdit.BackColor = Color.Azure
            End If
            Me.FromDateEdit.EditValue = minDate
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Seeds every control in a fixed order: the permission check, the dates, the sort defaults,
    ''' then binding the three checked combos before setting their selections.
    ''' </summary>
    Private Sub ReportFilterForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 118 is checked first; on denial the splash form is closed, an error naming
            ' the feature number and AppHelper.AppInfo is shown, and the form is asked to close.
            If MainMenuHelper.IsFeatureAllowed(118, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(118) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Dates supplied by the caller take priority over the database bounds.
            If (Not Me.sourceFromDate Is Nothing) Then
                Me.FromDateEdit.EditValue = Me.sourceFromDate.EditValue
            Else
                SetFromDateToMinimum()
            End If

            If (Not Me.sourceToDate Is Nothing) Then
                Me.ToDateEdit.EditValue = Me.sourceToDate.EditValue
            Else
                SetToDateToMaximum()
            End If
            Me.IncludeDetailsCheck.Checked = True
            ' The first sort level defaults to the translated label of the same key that
            ' GetSortField maps in its second case. Because the other two levels are empty,
            ' BuildSortClause yields a one-level sort by default.
            Me.FirstFilterCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
            Me.SecondFilterCombo.EditValue = String.Empty
            Me.ThirdFilterCombo.EditValue = String.Empty
            ' The query text is kept in Tag so the binding call reads it back from the control;
            ' the two extra arguments name the columns used by the combo.
            Me.PageSelector.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(Me.PageSelector, CStr(Me.PageSelector.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            Dim categoryList As String = String.Empty
            ' A stored list is used only when its setting flag is on and the list text is
            ' non-empty. Semicolons become commas, so "a;b;c" turns into "a,b,c" for insertion
            ' into the query.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString().Length > 0 Then
                categoryList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString().Replace(";"c, ","c)
            End If

            ' The list clause is appended only when categoryList is non-empty; otherwise the query
            ' covers every category.
            Me.CategorySelector.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841418) &
                IIf(categoryList.Length > 0, CallerVerifier.GetString2(-1144841013) & categoryList & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(Me.CategorySelector, CStr(Me.CategorySelector.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' All categories start checked once the items have been bound; CheckAll before binding
            ' would have nothing to check.
            Me.CategorySelector.CheckAll()
            Dim productList As String = String.Empty
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString().Length > 0 Then
                productList = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString().Replace(";"c, ","c)
            End If
            ' Same construction as the category query, with its own optional list clause.
            Me.ProductSelector.Tag = CallerVerifier.GetString2(-1142383311) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1142383334)) & CallerVerifier.GetString2(-1142382876) &
                IIf(productList.Length > 0, CallerVerifier.GetString2(-1143704174) & productList & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1143704254)
            GridHelper.BindCheckedComboBoxToQuery(Me.ProductSelector, CStr(Me.ProductSelector.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            Me.ProductSelector.CheckAll()
            ' Assigning the value or checking all fires PageSelector_EditValueChanged, which sets
            ' checkedItemCount before any query is built.
            If Me.initialPages.Length > 0 Then
                Me.PageSelector.EditValue = Me.initialPages
            Else
                Me.PageSelector.CheckAll()
            End If
            ' The export group is shown only when SentinelValue is 784512 and element 5 of
            ' FormLauncher.CodeChars matches a stored string. The same test later decides whether
            ' the preview loads a custom layout.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                Me.ExportTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142382927))
            Else
                Me.ExportGroup.Visible = False
            End If
        Catch ex As Exception
            ' Load errors are shown as a timed alert rather than a modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The form is translated in Finally, so it happens even if a step above throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the report DataSet and previews it, using a layout file when the export condition
    ''' holds and DetailListReport otherwise.
    ''' </summary>
    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        Dim reportData As DataSet, newRow As DataRow, customReport As XtraReport, reportDate As DateTime, defaultReport As DetailListReport, sqlAdapter As SqlDataAdapter
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An empty page selection stops before any query is run; Finally still restores the
            ' cursor.
            If (Me.PageSelector.EditValue.ToString.Length = 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            reportData = New DataSet()
            Dim filterTable As DataTable = New DataTable()
            ' When IsDirty is set, the data comes through SqlClient with DataAccess's connection
            ' string; otherwise it comes through OleDb with DataAccess2's. Either way, one adapter
            ' fills two named tables by swapping its CommandText between fills.
            If (DataAccess.IsDirty) Then
                sqlAdapter = Nothing
                DataAccess.ReopenConnection(DataAccess.Connection)
                ' BuildMainQuery calls BuildSortClause, which can show a message and throw
                ' OperationCanceledException; the handler's first Catch swallows that exception
                ' silently.
                sqlAdapter = New SqlDataAdapter(Me.BuildMainQuery(), DataAccess.ConnectionString)
                reportData = New DataSet()
                sqlAdapter.Fill(reportData, CallerVerifier.GetString2(-1144242247))
                sqlAdapter.SelectCommand.CommandText = Me.BuildDetailQuery()
                sqlAdapter.Fill(reportData, CallerVerifier.GetString2(-1144746991))
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim oleAdapter As OleDbDataAdapter = New OleDbDataAdapter(Me.BuildMainQuery(), DataAccess2.ConnectionString)
                reportData = New DataSet()
                oleAdapter.Fill(reportData, CallerVerifier.GetString2(-1144242247))
                oleAdapter.SelectCommand.CommandText = Me.BuildDetailQuery()
                oleAdapter.Fill(reportData, CallerVerifier.GetString2(-1144746991))
            End If

            ' With the date-range check off, a filter query returns keys that are joined into one
            ' string and applied as the master view's RowFilter. Only DefaultView is narrowed: the
            ' Rows collection, which the progress loop and the row count read, is unchanged.
            If (Me.UseDateRangeCheck.Checked = False) Then
                DataAccess.ControlTypeName = Me.BuildFilterQuery()
                filterTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144192324))
                Dim keyFilter As String = DataAccess2.JoinColumnValues(filterTable, CallerVerifier.GetString2(-1144496568))
                ' An empty key list leaves the master view unfiltered.
                If keyFilter.Length > 0 Then
                    reportData.Tables(CallerVerifier.GetString2(-1144242247)).DefaultView.RowFilter = CallerVerifier.GetString2(-1142382946) & keyFilter
                End If
            End If
            ' This check controls both the progress bar and whether opening-amount rows are added.
            ' Setting Maximum to the master row count lets each PerformStep advance one row.
            If Me.ShowProgressCheck.Checked Then
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = reportData.Tables(CallerVerifier.GetString2(-1144242247)).Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' The detail table is copied and removed so the copy can be modified and re-added.
                ' Copy keeps the table name, so the name lookups after the loop still find it.
                Dim detailTable As DataTable = reportData.Tables(CallerVerifier.GetString2(-1144746991)).Copy()
                reportData.Tables.Remove(CallerVerifier.GetString2(-1144746991))
                For Each sourceRow As DataRow In reportData.Tables(CallerVerifier.GetString2(-1144242247)).Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' The key column is converted to Integer; a non-numeric value throws and ends
                    ' up in the general Catch.
                    Dim itemId As Integer = sourceRow(CallerVerifier.GetString2(-1144496568))
                    Dim unit As String = String.Empty
                    reportDate = Me.FromDateEdit.DateTime
                    reportDate = reportDate.Date
                    ' The opening amount is computed as of the day before the From date. For
                    ' example, a From date on the 10th asks for the amount as of the 9th,
                    ' formatted and quoted by FormatQuotedDate.
                    Dim openingAmount As Decimal = ReportExporter.CalculateAmount(itemId, unit, AppHelper.FormatQuotedDate(Format(reportDate.AddDays(-1), CallerVerifier.GetString2(-1144116678))))
                    newRow = detailTable.NewRow()
                    newRow(CallerVerifier.GetString2(-1144496568)) = sourceRow(CallerVerifier.GetString2(-1144496568))
                    newRow(CallerVerifier.GetString2(-1144357812)) = sourceRow(CallerVerifier.GetString2(-1144246835))
                    newRow(CallerVerifier.GetString2(-1144102471)) = sourceRow(CallerVerifier.GetString2(-1144105735))
                    ' The text column combines a stored prefix with the formatted previous-day
                    ' date, matching the date used for the amount.
                    newRow(CallerVerifier.GetString2(-1144099841)) = CallerVerifier.GetString2(-1142235178) & Format(Me.FromDateEdit.DateTime.Date.AddDays(-1), CallerVerifier.GetString2(-1144116678))
                    newRow(CallerVerifier.GetString2(-1142276878)) = TranslationModule.Translate(CallerVerifier.GetString2(-1144806482))
                    newRow(CallerVerifier.GetString2(-1144099425)) = Me.FromDateEdit.DateTime.Date.AddDays(-1)
                    newRow(CallerVerifier.GetString2(-1144357670)) = openingAmount
                    ' The sign decides the split. 120 goes to the first column with 0 in the
                    ' second, while -50 puts 0 in the first column and -50 in the second.
                    If newRow(CallerVerifier.GetString2(-1144357670)) >= 0 Then
                        newRow(CallerVerifier.GetString2(-1144149300)) = newRow(CallerVerifier.GetString2(-1144357670))
                        newRow(CallerVerifier.GetString2(-1144149295)) = 0
                    Else
                        newRow(CallerVerifier.GetString2(-1144149300)) = 0
                        newRow(CallerVerifier.GetString2(-1144149295)) = newRow(CallerVerifier.GetString2(-1144357670))
                    End If
                    ' Each new row is inserted at position 0, so the opening rows sit above the
                    ' fetched detail rows in reverse master order. Masters A then B give B's
                    ' opening row, A's opening row, then the details.
                    detailTable.Rows.InsertAt(newRow, 0)
                Next
                reportData.Tables.Add(detailTable)
            End If

            ' Both tables are related on the same key column; the DataSet returned by AddRelation
            ' replaces reportData, and the report or grid binds to it.
            reportData = DataAccess2.AddRelation(reportData, reportData.Tables(CallerVerifier.GetString2(-1144242247)), reportData.Tables(CallerVerifier.GetString2(-1144746991)), CallerVerifier.GetString2(-1144496568), CallerVerifier.GetString2(-1144496568), True, CallerVerifier.GetString2(-1144054754))

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                ' The layout path comes from ExportTextEdit; when LoadReportLayout returns
                ' Nothing, no preview is shown.
                customReport = GridHelper.LoadReportLayout(Me.ExportTextEdit.Text, False)
                If (Not customReport Is Nothing) Then
                    ' Both report variants receive the raw EditValue of the two date editors as
                    ' parameters.
                    customReport.Parameters(CallerVerifier.GetString2(-1144180139)).Value = Me.FromDateEdit.EditValue
                    customReport.Parameters(CallerVerifier.GetString2(-1144179718)).Value = Me.ToDateEdit.EditValue
                    customReport.DataSource = reportData
                    TranslationModule.TranslateReport(customReport)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(customReport)
                End If
            Else
                defaultReport = New DetailListReport()
                defaultReport.Parameters(CallerVerifier.GetString2(-1144180139)).Value = Me.FromDateEdit.EditValue
                defaultReport.Parameters(CallerVerifier.GetString2(-1144179718)).Value = Me.ToDateEdit.EditValue
                defaultReport.DataSource = reportData
                TranslationModule.TranslateReport(defaultReport)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(defaultReport)
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same data pipeline as PreviewButton_Click but opens the result in a grid viewer
    ''' owned by this form.
    ''' </summary>
    Private Sub GridViewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridViewButton.Click
        Dim reportData As DataSet, newRow As DataRow, detailColumns As List(Of String), reportDate As DateTime, sqlAdapter As SqlDataAdapter
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Same empty-selection guard as the preview, shown before any database work.
            If (Me.PageSelector.EditValue.ToString.Length = 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            reportData = New DataSet()
            Dim filterTable As DataTable = New DataTable()
            If (DataAccess.IsDirty) Then
                sqlAdapter = Nothing
                DataAccess.ReopenConnection(DataAccess.Connection)
                sqlAdapter = New SqlDataAdapter(Me.BuildMainQuery(), DataAccess.ConnectionString)
                reportData = New DataSet()
                sqlAdapter.Fill(reportData, CallerVerifier.GetString2(-1144242247))
                sqlAdapter.SelectCommand.CommandText = Me.BuildDetailQuery()
                sqlAdapter.Fill(reportData, CallerVerifier.GetString2(-1144746991))
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim oleAdapter As OleDbDataAdapter = New OleDbDataAdapter(Me.BuildMainQuery(), DataAccess2.ConnectionString)
                reportData = New DataSet()
                oleAdapter.Fill(reportData, CallerVerifier.GetString2(-1144242247))
                oleAdapter.SelectCommand.CommandText = Me.BuildDetailQuery()
                oleAdapter.Fill(reportData, CallerVerifier.GetString2(-1144746991))
            End If

            ' Narrows only the master DefaultView, as in the preview path.
            If (Me.UseDateRangeCheck.Checked = False) Then
                DataAccess.ControlTypeName = Me.BuildFilterQuery()
                filterTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144192324))
                Dim keyFilter As String = DataAccess2.JoinColumnValues(filterTable, CallerVerifier.GetString2(-1144496568))
                If keyFilter.Length > 0 Then
                    reportData.Tables(CallerVerifier.GetString2(-1144242247)).DefaultView.RowFilter = CallerVerifier.GetString2(-1142382946) & keyFilter
                End If
            End If

            If Me.ShowProgressCheck.Checked Then
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = reportData.Tables(CallerVerifier.GetString2(-1144242247)).Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                ' Copy, insert the opening rows, then re-add under the same table name before the
                ' relation is built.
                Dim detailTable As DataTable = reportData.Tables(CallerVerifier.GetString2(-1144746991)).Copy()
                reportData.Tables.Remove(CallerVerifier.GetString2(-1144746991))
                For Each sourceRow As DataRow In reportData.Tables(CallerVerifier.GetString2(-1144242247)).Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Dim itemId As Integer = sourceRow(CallerVerifier.GetString2(-1144496568))
                    Dim unit As String = String.Empty
                    reportDate = Me.FromDateEdit.DateTime
                    reportDate = reportDate.Date
                    Dim openingAmount As Decimal = ReportExporter.CalculateAmount(itemId, unit, AppHelper.FormatQuotedDate(Format(reportDate.AddDays(-1), CallerVerifier.GetString2(-1144116678))))
                    newRow = detailTable.NewRow()
                    newRow(CallerVerifier.GetString2(-1144496568)) = sourceRow(CallerVerifier.GetString2(-1144496568))
                    newRow(CallerVerifier.GetString2(-1144357812)) = sourceRow(CallerVerifier.GetString2(-1144246835))
                    newRow(CallerVerifier.GetString2(-1144102471)) = sourceRow(CallerVerifier.GetString2(-1144105735))
                    newRow(CallerVerifier.GetString2(-1144099841)) = CallerVerifier.GetString2(-1142235178) & Format(Me.FromDateEdit.DateTime.Date.AddDays(-1), CallerVerifier.GetString2(-1144116678))
                    newRow(CallerVerifier.GetString2(-1142276878)) = TranslationModule.Translate(CallerVerifier.GetString2(-1144806482))
                    newRow(CallerVerifier.GetString2(-1144099425)) = Me.FromDateEdit.DateTime.Date.AddDays(-1)
                    newRow(CallerVerifier.GetString2(-1144357670)) = openingAmount
                    If newRow(CallerVerifier.GetString2(-1144357670)) >= 0 Then
                        newRow(CallerVerifier.GetString2(-1144149300)) = newRow(CallerVerifier.GetString2(-1144357670))
                        newRow(CallerVerifier.GetString2(-1144149295)) = 0
                    Else
                        newRow(CallerVerifier.GetString2(-1144149300)) = 0
                        newRow(CallerVerifier.GetString2(-1144149295)) = newRow(CallerVerifier.GetString2(-1144357670))
                    End If
                    ' Opening rows go to the top in reverse master order, as in the preview.
                    detailTable.Rows.InsertAt(newRow, 0)
                Next
                reportData.Tables.Add(detailTable)
            End If
            reportData = DataAccess2.AddRelation(reportData, reportData.Tables(CallerVerifier.GetString2(-1144242247)), reportData.Tables(CallerVerifier.GetString2(-1144746991)), CallerVerifier.GetString2(-1144496568), CallerVerifier.GetString2(-1144496568), True, CallerVerifier.GetString2(-1144054754))
            ' The viewer gets the key column, one grouping column and five detail columns in this
            ' order.
            Dim keyFields As List(Of String) = New List(Of String)()
            Dim groupFields As List(Of String) = New List(Of String)()
            detailColumns = New List(Of String)()
            keyFields.Add(CallerVerifier.GetString2(-1144496568))
            groupFields.Add(CallerVerifier.GetString2(-1144101327))
            detailColumns.Add(CallerVerifier.GetString2(-1144789137))
            detailColumns.Add(CallerVerifier.GetString2(-1144113049))
            detailColumns.Add(CallerVerifier.GetString2(-1144212385))
            detailColumns.Add(CallerVerifier.GetString2(-1144357812))
            detailColumns.Add(CallerVerifier.GetString2(-1144102471))
            ' A new viewer is created and owned by this form only when ActivateOwnedForm returns
            ' False for the given name.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144806578)) Then
                Dim viewer As New GridViewerForm4(reportData, CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144746991), CallerVerifier.GetString2(-1144496568), CallerVerifier.GetString2(-1144496568), TranslationModule.Translate(CallerVerifier.GetString2(-1143641944)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, keyFields, groupFields, detailColumns, TranslationModule.Translate(CallerVerifier.GetString2(-1142383005)))
                Me.AddOwnedForm(viewer)
                viewer.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' The query is the base text, plus a page clause only when not every page is checked, plus the
    ''' sort text. With 5 of 5 pages checked, the page clause is left out.
    ''' </summary>
    Private Function BuildMainQuery() As String
        Return CallerVerifier.GetString2(-1142383010) & IIf(AreAllPagesChecked(), String.Empty, CallerVerifier.GetString2(-1142333136) & Me.PageSelector.EditValue & CallerVerifier.GetString2(-1144100262)) & BuildSortClause()
    End Function
    ''' <summary>
    ''' When IsDirty is set, the SQL variant is returned. Otherwise conditionValues is rebuilt from
    ''' the category value, the product value and, if IncludeDetailsCheck is on, one extra stored
    ''' value; blanks are dropped before quoting.
    ''' </summary>
    Private Function BuildFilterQuery() As String
        If DataAccess.IsDirty Then
            Return BuildSqlFilterQuery()
        Else
            Me.conditionValues.Clear()
            Me.conditionValues.Add(CStr(Me.CategorySelector.EditValue))
            Me.conditionValues.Add(CStr(Me.ProductSelector.EditValue))
            If (Me.IncludeDetailsCheck.Checked = True) Then
                Me.conditionValues.Add(CallerVerifier.GetString2(-1144806644))
            End If
            ' Both bounds use the editors' display Text rather than EditValue, so the quoted dates
            ' follow whatever text the editors show.
            Return CallerVerifier.GetString2(-1142333161) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(Me.conditionValues))) & CallerVerifier.GetString2(-1144802807) &
                AppHelper.FormatQuotedDate(Me.FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                IIf(AreAllPagesChecked(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PageSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1144051193) & CallerVerifier.GetString2(-1142328784)
        End If
    End Function
    ''' <summary>
    ''' Same condition list as the OleDb branch of BuildFilterQuery, with different base and
    ''' trailing text.
    ''' </summary>
    Private Function BuildSqlFilterQuery() As String
        Me.conditionValues.Clear()
        Me.conditionValues.Add(CStr(Me.CategorySelector.EditValue))
        Me.conditionValues.Add(CStr(Me.ProductSelector.EditValue))
        If (Me.IncludeDetailsCheck.Checked = True) Then
            Me.conditionValues.Add(CallerVerifier.GetString2(-1144806644))
        End If
        Return CallerVerifier.GetString2(-1142328802) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(Me.conditionValues))) & CallerVerifier.GetString2(-1144802807) &
            AppHelper.FormatQuotedDate(Me.FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
            IIf(AreAllPagesChecked(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PageSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1142340462)
    End Function
    ''' <summary>
    ''' When IsDirty is set, the SQL variant is returned; otherwise it builds the OleDb detail query
    ''' from the same condition list and date bounds.
    ''' </summary>
    Private Function BuildDetailQuery() As String
        If DataAccess.IsDirty Then
            Return BuildSqlDetailQuery()
        Else
            Me.conditionValues.Clear()
            Me.conditionValues.Add(CStr(Me.CategorySelector.EditValue))
            Me.conditionValues.Add(CStr(Me.ProductSelector.EditValue))
            If (Me.IncludeDetailsCheck.Checked = True) Then
                Me.conditionValues.Add(CallerVerifier.GetString2(-1144806644))
            End If
            ' The page clause uses a different prefix here than in the filter query, and is left
            ' out when every page is checked.
            Return CallerVerifier.GetString2(-1142340481) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(Me.conditionValues))) & CallerVerifier.GetString2(-1144802807) &
                AppHelper.FormatQuotedDate(Me.FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                IIf(AreAllPagesChecked(), String.Empty, CallerVerifier.GetString2(-1142336255) & Me.PageSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1144219520)
        End If
    End Function
    ''' <summary>
    ''' SQL detail query: same conditions as BuildSqlFilterQuery with its own base and trailing
    ''' text.
    ''' </summary>
    Private Function BuildSqlDetailQuery() As String
        Me.conditionValues.Clear()
        Me.conditionValues.Add(CStr(Me.CategorySelector.EditValue))
        Me.conditionValues.Add(CStr(Me.ProductSelector.EditValue))
        If (Me.IncludeDetailsCheck.Checked = True) Then
            Me.conditionValues.Add(CallerVerifier.GetString2(-1144806644))
        End If
        Return CallerVerifier.GetString2(-1142335767) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(Me.conditionValues))) & CallerVerifier.GetString2(-1144802807) &
            AppHelper.FormatQuotedDate(Me.FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
            IIf(AreAllPagesChecked(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PageSelector.EditValue & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1142347634)
    End Function
    ''' <summary>
    ''' Maps a combo's value to column text by comparing it with translated labels, so the combo
    ''' must hold translated strings. An empty or unmatched value returns an empty string, meaning
    ''' no sort at that level.
    ''' </summary>
    Private Function GetSortField(ByVal combo As ComboBoxEdit) As String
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
    ''' Levels must be filled in order. A gap shows an error and throws OperationCanceledException,
    ''' which the When filter lets through to the button handler. Any other exception yields an
    ''' empty sort.
    ''' </summary>
    Private Function BuildSortClause() As String
        Try
            Dim secondField, thirdField, orderBy As String
            Dim firstField As String = String.Empty
            secondField = String.Empty
            thirdField = String.Empty
            firstField = GetSortField(Me.FirstFilterCombo)
            secondField = GetSortField(Me.SecondFilterCombo)
            thirdField = GetSortField(Me.ThirdFilterCombo)
            ' Second or third set without a first, for example first empty and second X, is
            ' rejected.
            If ((secondField.Length > 0 Or thirdField.Length > 0) And firstField.Length = 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            ' Third set while second is empty, for example X, empty, Y, is rejected.
            If ((thirdField.Length > 0 And secondField.Length = 0)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            ' Each level's AllCheck chooses between two stored suffixes for that field.
            If firstField.Length > 0 Then
                orderBy = CallerVerifier.GetString2(-1144148638) & firstField & IIf(Me.FirstFilterAllCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                ' No first level means no sort text at all.
                Return String.Empty
            End If

            ' Each extra level is appended with a separator, so X and Y give the first field's
            ' text, then the separator and Y with its suffix.
            If (secondField.Length > 0) Then
                orderBy += CallerVerifier.GetString2(-1144066343) & secondField & IIf(Me.SecondFilterAllCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If

            If (thirdField.Length > 0) Then
                orderBy += CallerVerifier.GetString2(-1144066343) & thirdField & IIf(Me.ThirdFilterAllCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If

            Return orderBy
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            ' Failures other than cancellation fall back to an unsorted query.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Counts the checked pages by splitting the value on commas; an empty value counts 0. For
    ''' example, "1, 3, 7" gives 3.
    ''' </summary>
    Private Sub PageSelector_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PageSelector.EditValueChanged
        Try
            Dim count As Integer
            If Me.PageSelector.EditValue = String.Empty Then
                count = 0
            Else
                count = Me.PageSelector.EditValue.ToString().Split(","c).Length
            End If

            ' Storing the count here is what makes AreAllPagesChecked work.
            Me.checkedItemCount = count
            Me.ItemCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), count)
            Me.PageSelector.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' True when the checked count equals the item count, which lets the query builders leave out
    ''' the page clause.
    ''' </summary>
    Private Function AreAllPagesChecked() As Boolean
        If Me.PageSelector.Properties.Items.Count = Me.checkedItemCount Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Each AllCheck handler only refreshes that check box's label through UpdateCheckLabel.
    ''' </summary>
    Private Sub FirstFilterAllCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstFilterAllCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(Me.FirstFilterAllCheck)
    End Sub
    Private Sub SecondFilterAllCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondFilterAllCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(Me.SecondFilterAllCheck)
    End Sub
    Private Sub ThirdFilterAllCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdFilterAllCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(Me.ThirdFilterAllCheck)
    End Sub
    ''' <summary>
    ''' Re-queries both date bounds and checks every selector; the three sort combos keep their
    ''' current values.
    ''' </summary>
    Private Sub ResetFiltersButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetFiltersButton.Click
        SetFromDateToMinimum()
        SetToDateToMaximum()
        Me.PageSelector.CheckAll()
        Me.CategorySelector.CheckAll()
        Me.ProductSelector.CheckAll()
        Me.IncludeDetailsCheck.Checked = True
    End Sub
    ''' <summary>
    ''' Same comma-count approach as the page handler, stored in a Short and used only for the
    ''' label.
    ''' </summary>
    Private Sub CategorySelector_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CategorySelector.EditValueChanged
        Try
            Dim count As Short
            If Me.CategorySelector.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(Me.CategorySelector.EditValue.ToString().Split(","c).Length)
            End If
            Me.CategoryCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), count)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Product count label, computed the same way as the category count.
    ''' </summary>
    Private Sub ProductSelector_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProductSelector.EditValueChanged
        Try
            Dim count As Short
            If Me.ProductSelector.EditValue = String.Empty Then
                count = 0
            Else
                count = CShort(Me.ProductSelector.EditValue.ToString().Split(","c).Length)
            End If
            Me.ProductCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143359409)), count)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The picker receives PageSelector itself so it can change the selection, and is shown
    ''' modally.
    ''' </summary>
    Private Sub PagesDialogButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PagesDialogButton.Click
        Dim picker As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Me.PageSelector, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(picker)
        picker.ShowDialog()
    End Sub
    Private Sub TextPickerButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextPickerButton.Click
        ' The browse result replaces the layout path used by the preview.
        Me.ExportTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), Me.ExportTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' The progress group is visible only while the option that also adds opening rows is on.
    ''' </summary>
    Private Sub ShowProgressCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowProgressCheck.CheckedChanged
        Me.ProgressGroup.Visible = Me.ShowProgressCheck.Checked
    End Sub
End Class
