' A report form that gathers a date range, two checked lists, an optional LookupButton tag and up
' to three sort levels on each of two tabs. It loads a main table and a "RapLis" detail table into
' one DataSet, relates them on a shared key column, and then shows them as a report preview or in
' a grid viewer. On load, FromDate and ToDate come from editors passed to the constructor or from
' three scalar queries. Every query builder reads the same controls and picks SqlClient or OleDb
' text by DataAccess.IsDirty. LookupButton.TabIndex marks the mode: 1 means Tag holds a value that
' is put into the queries, and 0 means it is left out.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class DateRangeReportForm4

    ''' <summary>
    ''' Set from the constructor; a non-empty value switches the form into tag mode in Load
    ''' (LookupButton.TabIndex 1, Tag set to this value).
    ''' </summary>
    Private numerSp As String
    ''' <summary>
    ''' Optional editor whose EditValue seeds FromDate in Load; when Nothing, ApplyEarliestDate
    ''' queries for the value instead.
    ''' </summary>
    Private datS1 As DateEdit
    ''' <summary>
    ''' Optional editor whose EditValue seeds ToDate in Load; when Nothing, ApplyLatestDate is used.
    ''' </summary>
    Private datS2 As DateEdit
    Private grID As Integer
    ''' <summary>
    ''' Scratch list shared by all four query builders; each one clears and refills it before
    ''' joining, so any calling order gives the same list.
    ''' </summary>
    Private pozycjePola As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Every parameter is optional, so the form can open with no preset tag and no preset dates.
    ''' </summary>
    Public Sub New(Optional ByVal sNumerSp As String = "", Optional ByVal dS1 As DateEdit = Nothing, Optional ByVal dS2 As DateEdit = Nothing)
        InitializeComponent()
        numerSp = sNumerSp
        datS1 = dS1
        datS2 = dS2
    End Sub

    ''' <summary>
    ''' Runs three scalar queries and keeps the latest non-null result. If only the third returns a
    ''' value later than the first, ToDate gets that third value and an Azure background. If all
    ''' three return DBNull, the sentinel stays, ToDate shows it, and the background turns
    ''' AliceBlue.
    ''' </summary>
    Public Sub ApplyLatestDate()

        Try

            ' The lower sentinel is the start value for the running maximum, and it is also
            ' compared again after the queries to detect that no query returned a date.
            Dim datmin As Object = CDate("01-01-0001")
            Dim dat As Object
            ' The query key is assigned to DataAccess.ControlTypeName first and then read back as
            ' the argument to DataAccess2, so the assignment must come before each call.
            DataAccess.ControlTypeName = "SplData"
            dat = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dat IsNot DBNull.Value Then
                ' dat and datmin are Object, so this comparison is late-bound and relies on both
                ' values holding dates at run time.
                If dat > datmin Then datmin = dat
            End If

            DataAccess.ControlTypeName = "SplDataG"
            dat = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dat IsNot DBNull.Value Then
                If dat > datmin Then datmin = dat
            End If

            DataAccess.ControlTypeName = "SpSpDataG"
            dat = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dat IsNot DBNull.Value Then
                If dat > datmin Then datmin = dat
            End If

            ' The colour only marks whether any query produced a date; ToDate.EditValue is still
            ' set to datmin on the next line in both cases.
            If datmin = CDate("01-01-0001") Then
                ToDate.BackColor = Color.AliceBlue
            Else
                ToDate.BackColor = Color.Azure
            End If
            ToDate.EditValue = datmin

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ApplyLatestDate for FromDate, with a higher starting value and a "&lt;" comparison.
    ''' </summary>
    Public Sub ApplyEarliestDate()

        Try
            ' The upper sentinel works as the start value for the running minimum and is checked
            ' again after the queries.
            Dim datmax As Object = CDate("12-31-9999")
            Dim dat As Object
            DataAccess.ControlTypeName = "SplData"
            dat = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dat IsNot DBNull.Value Then
                If dat < datmax Then datmax = dat
            End If

            DataAccess.ControlTypeName = "SplDataG"
            dat = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dat IsNot DBNull.Value Then
                If dat < datmax Then datmax = dat
            End If

            DataAccess.ControlTypeName = "SpSpDataG"
            dat = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dat IsNot DBNull.Value Then
                If dat < datmax Then datmax = dat
            End If

            ' AliceBlue marks that all three queries returned DBNull, and FromDate then shows the
            ' upper sentinel.
            If datmax = CDate("12-31-9999") Then
                FromDate.BackColor = Color.AliceBlue
            Else
                FromDate.BackColor = Color.Azure
            End If
            FromDate.EditValue = datmax

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub DateRangeReportForm4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 125 must be allowed; otherwise the splash screen closes, an error message is
            ' shown, and Close is called.
            If MainMenuHelper.IsFeatureAllowed(125, "") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Raport w wersji  ") + CStr(125) + " jest niekampatybilny z wersją programu  " + AppHelper.AppInfo, TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The same SentinelValue test with CodeChars(5) appears again below and in
            ' PreviewButton_Click, where it selects the layout-file report path.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "TEST" Then
                XtraMessageBox.Show(TranslationModule.Translate("Postawiona wirtualna licencja nie pozwala na generowanie raportów!"), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' An editor passed to the constructor takes precedence; the query-based lookup runs
            ' only when none was supplied.
            If Not datS1 Is Nothing Then
                FromDate.EditValue = datS1.EditValue
            Else
                ApplyEarliestDate()
            End If

            If Not datS2 Is Nothing Then
                ToDate.EditValue = datS2.EditValue
            Else
                ApplyLatestDate()
            End If

            ' When checked, each query builder adds "Wszystkie" to pozycjePola, so it becomes part
            ' of the list filter.
            IncludeAllCheck.Checked = True

            ' Each tab's top sort combo is set to a label its column mapper recognises, and the
            ' two lower combos are cleared. With this default, the level-gap checks in
            ' BuildDetailSort and BuildMainSort pass.
            SecondTabThirdCombo.EditValue = TranslationModule.Translate("Firma+Dzień")
            SecondTabSecondCombo.EditValue = String.Empty
            SecondTabCombo.EditValue = String.Empty

            FirstTabThirdCombo.EditValue = TranslationModule.Translate("Brak")
            FirstTabSecondCombo.EditValue = String.Empty
            FirstTabCombo.EditValue = String.Empty

            ' Tag mode. numerSp is stored in Tag, and TabIndex 1 tells the query builders and the
            ' two data buttons to use it.
            If numerSp.Length > 0 Then
                LookupButton.Text = TranslationModule.Translate("Sortuj") + CallerVerifier.GetString2(-1144841590)
                LookupButton.Tag = numerSp
                LookupButton.TabIndex = 1
            Else
                ' No tag. The button caption shows a scalar count, Tag is empty, and TabIndex 0
                ' makes every query builder skip its tag clause.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
                LookupButton.Text = String.Format("{0} {1}", TranslationModule.Translate("Sortuj"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                LookupButton.Tag = String.Empty
                LookupButton.TabIndex = 0
            End If

            Dim rok As String = String.Empty

            ' The extra clause is used only when flag rF is true and rE is non-empty. Semicolons
            ' become commas, so a stored "a;b" is inserted as "a,b".
            If DataAccess.SettingsKey.GetValue("rF", False) And (DataAccess.SettingsKey.GetValue("rE", String.Empty).ToString.Length > 0) Then
                rok = DataAccess.SettingsKey.GetValue("rE", String.Empty).ToString.Replace(";"c, ","c)
            End If

            ' The query text is kept in Tag and read back by the binding call. The IIf adds the
            ' rok clause only when rok is non-empty.
            CategoryList.Tag = CallerVerifier.GetString2(-1144841649) + DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) + CallerVerifier.GetString2(-1144841677) & IIf(rok.Length > 0, CallerVerifier.GetString2(-1144841228) + rok + CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(CategoryList, CStr(CategoryList.Tag), "Rok", CallerVerifier.GetString2(-1144246894))
            ' All items start checked, so by default every value reaches pozycjePola through
            ' CategoryList.EditValue.
            CategoryList.CheckAll()

            Dim rok2 As String = String.Empty
            ' Same pattern as for CategoryList, but driven by settings rB and rA for ProductList.
            If DataAccess.SettingsKey.GetValue("rB", False) And (DataAccess.SettingsKey.GetValue("rA", String.Empty).ToString.Length > 0) Then
                rok2 = DataAccess.SettingsKey.GetValue("rA", String.Empty).ToString.Replace(";"c, ","c)
            End If

            ProductList.Tag = CallerVerifier.GetString2(-1144841407) + DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) + CallerVerifier.GetString2(-1144841418) & IIf(rok2.Length > 0, CallerVerifier.GetString2(-1144841013) + rok2 + CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(ProductList, CStr(ProductList.Tag), "Rok", CallerVerifier.GetString2(-1144246894))
            ProductList.CheckAll()

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "TEST" Then
                ' Prefills the layout path with a path built from the user name and a fixed file
                ' name; BrowseButton can replace it.
                ReferenceText.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "DukOperator.repx")
            Else
                ' Outside that mode, the layout-file options are hidden and the preview uses
                ' DesignedReport5.
                OptionsGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs in Finally, so the form is translated even when an earlier step threw and the
            ' alert was shown.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the data, optionally prepends opening-balance rows to RapLis, relates the tables, adds
    ''' a settings summary table and shows a report preview. When a sort builder throws
    ''' OperationCanceledException, the run stops silently, because that builder has already shown
    ''' its message.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            ' CallByName reads a property, named by a string, late-bound from Tag. In tag mode
            ' (TabIndex 1), a result of 0 stops the run with a message before any query is built.
            If CallByName(LookupButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And LookupButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Brak blokad do nałożenia na wydruk"), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim ds As New DataSet
            Dim dt As New DataTable

            ' IsDirty chooses the provider. The query builders branch on the same flag, so the SQL
            ' text always matches the adapter type.
            If DataAccess.IsDirty Then

                Dim da As SqlClient.SqlDataAdapter = Nothing

                DataAccess.ReopenConnection(DataAccess.Connection)

                da = New SqlClient.SqlDataAdapter(BuildMainQuery(), DataAccess.ConnectionString)
                ds = New DataSet()

                ' One adapter is filled twice: first the main table, then, after CommandText is
                ' swapped, "RapLis". BuildMainQuery runs in the constructor, so a main-sort cancel
                ' happens before any fill, while a detail-sort cancel happens after the main table
                ' is loaded.
                da.Fill(ds, CallerVerifier.GetString2(-1144147403))
                da.SelectCommand.CommandText = BuildDetailQuery()
                da.Fill(ds, "RapLis")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim da As New OleDb.OleDbDataAdapter(BuildMainQuery(), DataAccess2.ConnectionString)
                ds = New DataSet()

                da.Fill(ds, CallerVerifier.GetString2(-1144147403))
                da.SelectCommand.CommandText = BuildDetailQuery()
                da.Fill(ds, "RapLis")
            End If

            ' Filtering is optional here. The matching keys are joined and appended to a fixed
            ' prefix as the main view's RowFilter, and an empty key list leaves the view
            ' unfiltered.
            If ApplyFilterCheck.Checked = False Then
                dt = DataAccess2.FillDataTable(BuildFilterQuery(), CallerVerifier.GetString2(-1144192324))
                Dim SelString As String
                SelString = DataAccess2.JoinColumnValues(dt, CallerVerifier.GetString2(-1144512472))
                If SelString.Length > 0 Then
                    ds.Tables(CallerVerifier.GetString2(-1144147403)).DefaultView.RowFilter = CallerVerifier.GetString2(-1144806414) + SelString
                End If
            End If

            ' The progress path runs only when ShowProgressCheck is checked. Maximum equals the
            ' main table's row count, and each loop pass performs one step.
            If ShowProgressCheck.Checked Then

                CancelButton.Visible = True
                Me.Refresh()
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = ds.Tables(CallerVerifier.GetString2(-1144147403)).Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0

                ' RapLis is copied out and removed so that rows can be inserted freely. The copy
                ' is added back after the loop and before the relation is built.
                Dim tempTbl As DataTable = ds.Tables("RapLis").Copy()
                ds.Tables.Remove("RapLis")
                Dim newRow As DataRow

                ' The loop walks Rows, not DefaultView, so rows hidden by the RowFilter above
                ' still get an opening row.
                For Each row As DataRow In ds.Tables(CallerVerifier.GetString2(-1144147403)).Rows
                    ' DoEvents lets a CancelButton click run during the loop. That click hides the
                    ' button, and the next pass sees Visible False and exits, keeping the rows
                    ' already inserted.
                    Application.DoEvents()
                    'Przerwanie operacji 
                    If Not CancelButton.Visible Then Exit For
                    'Wypełnianie paska postępu  
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    Dim id_Kj As Integer = CInt(row(CallerVerifier.GetString2(-1144512472)))
                    Dim kaut As String = String.Empty

                    ' The opening value for each key is summed as of the day before FromDate,
                    ' formatted dd.MM.yyyy and quoted. kaut stays empty in every pass.
                    Dim ilo As Decimal = ExportHelper.SumDecimalByKey(id_Kj, kaut, AppHelper.FormatQuotedDate(Format(FromDate.DateTime.Date.AddDays(-1), "dd.MM.yyyy")))

                    newRow = tempTbl.NewRow()
                    newRow(CallerVerifier.GetString2(-1144512472)) = row(CallerVerifier.GetString2(-1144512472))
                    newRow(CallerVerifier.GetString2(-1144212439)) = row(CallerVerifier.GetString2(-1144246835))
                    newRow(CallerVerifier.GetString2(-1144250686)) = row(CallerVerifier.GetString2(-1144246832))
                    ' The row's label and its date both use FromDate minus one day, the same
                    ' cutoff passed to SumDecimalByKey.
                    newRow("Nazwa") = "Stan : " + TranslationModule.Translate(CallerVerifier.GetString2(-1144806445)) + "  z dnia  " + Format(FromDate.DateTime.Date.AddDays(-1), "dd.MM.yyyy")
                    newRow(CallerVerifier.GetString2(-1144223305)) = TranslationModule.Translate(CallerVerifier.GetString2(-1144806482))
                    newRow(CallerVerifier.GetString2(-1144099425)) = FromDate.DateTime.Date.AddDays(-1)
                    newRow(CallerVerifier.GetString2(-1144806505)) = ilo

                    ' The sign chooses the column. With ilo = 30, the first column gets 30 and the
                    ' second 0. With ilo = -12.5, the first gets 0 and the second 12.5 (absolute
                    ' value).
                    If (newRow(CallerVerifier.GetString2(-1144806505)) >= 0) Then
                        newRow(CallerVerifier.GetString2(-1144682288)) = newRow(CallerVerifier.GetString2(-1144806505))
                        newRow(CallerVerifier.GetString2(-1144682355)) = 0
                    Else
                        newRow(CallerVerifier.GetString2(-1144682288)) = 0
                        newRow(CallerVerifier.GetString2(-1144682355)) = Math.Abs(newRow(CallerVerifier.GetString2(-1144806505)))
                    End If

                    ' Each new row goes to index 0, so the inserted rows end up above the original
                    ' detail rows in reverse order of the main table.
                    tempTbl.Rows.InsertAt(newRow, 0)

                Next
                ds.Tables.Add(tempTbl)

                ' Hiding CancelButton here also resets the cancel signal for the next run.
                CancelButton.Visible = False
                Me.Refresh()
            End If

            ' Parent main table and child RapLis are related on the same key column name in both
            ' tables. In the progress path this call needs RapLis to have been added back first.
            ds = DataAccess2.AddRelation(ds, ds.Tables(CallerVerifier.GetString2(-1144147403)), ds.Tables("RapLis"), CallerVerifier.GetString2(-1144512472), CallerVerifier.GetString2(-1144512472), True, CallerVerifier.GetString2(-1144054754))
            ' Copy puts a separate table into ds, because a DataTable can belong to only one
            ' DataSet.
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy())

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "TEST" Then
                Dim frep As XtraReport
                ' A null result from LoadReportLayout means no preview is shown and no message is
                ' given.
                frep = GridHelper.LoadReportLayout(ReferenceText.Text, False)
                If Not frep Is Nothing Then
                    frep.Parameters("DateF").Value = FromDate.EditValue
                    frep.Parameters("DateFF").Value = ToDate.EditValue
                    frep.DataSource = ds

                    TranslationModule.TranslateReport(frep)
                    frep.ShowPreview()
                End If
            Else
                ' The built-in report receives the same DateF/DateFF parameters and DataSource as
                ' the layout-file path.
                Dim rapStruk As New DesignedReport5
                rapStruk.Parameters("DateF").Value = FromDate.EditValue
                rapStruk.Parameters("DateFF").Value = ToDate.EditValue
                rapStruk.DataSource = ds
                TranslationModule.TranslateReport(rapStruk)
                rapStruk.ShowPreview()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the same two tables as the preview, always applies the key filter, and opens a grid
    ''' viewer. It never adds opening rows. Every exception, including a sort cancel, is caught
    ''' silently.
    ''' </summary>
    Private Sub OpenGridButton_Click(sender As Object, e As EventArgs) Handles OpenGridButton.Click

        Try
            ' The wait cursor is restored in Finally, which also runs on the Exit Sub below.
            Me.Cursor = Cursors.WaitCursor

            If CallByName(LookupButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And LookupButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Brak blokad do nałożenia na wydruk"), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim ds As New DataSet
            Dim dt As DataTable = New DataTable

            If DataAccess.IsDirty Then
                Dim da As SqlClient.SqlDataAdapter = Nothing

                DataAccess.ReopenConnection(DataAccess.Connection)

                da = New SqlClient.SqlDataAdapter(BuildMainQuery(), DataAccess.ConnectionString)
                ds = New DataSet()

                da.Fill(ds, CallerVerifier.GetString2(-1144147403))
                da.SelectCommand.CommandText = BuildDetailQuery()
                da.Fill(ds, "RapLis")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim da As New OleDb.OleDbDataAdapter(BuildMainQuery(), DataAccess2.ConnectionString)
                ds = New DataSet()

                da.Fill(ds, CallerVerifier.GetString2(-1144147403))
                da.SelectCommand.CommandText = BuildDetailQuery()
                da.Fill(ds, "RapLis")
            End If
            ' Unlike the preview, this path ignores ApplyFilterCheck and always fetches and
            ' applies the key filter.
            dt = DataAccess2.FillDataTable(BuildFilterQuery(), CallerVerifier.GetString2(-1144192324))

            Dim SelString As String
            SelString = DataAccess2.JoinColumnValues(dt, CallerVerifier.GetString2(-1144512472))

            If SelString.Length > 0 Then
                ds.Tables(CallerVerifier.GetString2(-1144147403)).DefaultView.RowFilter = CallerVerifier.GetString2(-1144806414) + SelString
            End If

            ds = DataAccess2.AddRelation(ds, ds.Tables(CallerVerifier.GetString2(-1144147403)), ds.Tables("RapLis"), CallerVerifier.GetString2(-1144512472), CallerVerifier.GetString2(-1144512472), True, CallerVerifier.GetString2(-1144054754))

            Dim colD As New List(Of String)
            Dim colS As New List(Of String)

            Dim colG As New List(Of String)

            colD.Add(CallerVerifier.GetString2(-1144512472))
            colS.Add(CallerVerifier.GetString2(-1144101327))
            colG.Add(CallerVerifier.GetString2(-1144789137))
            colG.Add(CallerVerifier.GetString2(-1144212385))

            ' A new viewer is created only when ActivateOwnedForm returns False, so repeated
            ' clicks reuse an existing owned viewer.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144806578)) Then

                Dim sr As New GridViewerForm4(ds, CallerVerifier.GetString2(-1144147403), "RapLis", CallerVerifier.GetString2(-1144512472), CallerVerifier.GetString2(-1144512472), TranslationModule.Translate("Wydruk operatora"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, colD, colS, colG, CallerVerifier.GetString2(-1144806615))
                ' Adding the viewer as an owned form lets ActivateOwnedForm find it on the next
                ' click.
                Me.AddOwnedForm(sr)
                sr.Show()

            End If
        Catch
        Finally

            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Joins fixed text, EditionName, a tag clause used only when TabIndex is 1 (with Tag inserted
    ''' as is), and BuildMainSort. An OperationCanceledException from the sort reaches the caller.
    ''' </summary>
    Private Function BuildMainQuery() As String

        Return CallerVerifier.GetString2(-1144792717) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144792401) &
               IIf(LookupButton.TabIndex = 0, CallerVerifier.GetString2(-1144791516), CallerVerifier.GetString2(-1144791525) & LookupButton.Tag & CallerVerifier.GetString2(-1144155616)) &
               BuildMainSort()

    End Function

    ''' <summary>
    ''' In the non-IsDirty branch, pozycjePola holds the two lists' EditValue strings and optionally
    ''' "Wszystkie". These pass through JoinNonBlank and QuoteCommaSeparatedValues into the list
    ''' clause, and the date bounds come from the editors' Text through FormatQuotedDate.
    ''' </summary>
    Private Function BuildFilterQuery() As String
        If DataAccess.IsDirty Then
            Return BuildFilterQuerySql()
        Else
            pozycjePola.Clear()

            pozycjePola.Add(CStr(CategoryList.EditValue))
            pozycjePola.Add(CStr(ProductList.EditValue))

            If IncludeAllCheck.Checked Then pozycjePola.Add("Wszystkie")

            Return CallerVerifier.GetString2(-1144806626) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803770) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803454) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803097) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803295) + MainMenuHelper.EditionName +
                   CallerVerifier.GetString2(-1144802950) + AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(pozycjePola))) +
                   CallerVerifier.GetString2(-1144802807) + AppHelper.FormatQuotedDate(FromDate.Text) +
                   CallerVerifier.GetString2(-1144802318) + AppHelper.FormatQuotedDate(ToDate.Text) + CallerVerifier.GetString2(-1144100262) &
                   IIf(LookupButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & LookupButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                   CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1144802424)
        End If
    End Function

    ''' <summary>
    ''' Filled the same way as the OleDb branch of BuildFilterQuery; only the opening piece, the
    ''' list-clause piece and the final piece differ.
    ''' </summary>
    Private Function BuildFilterQuerySql() As String
        pozycjePola.Clear()

        pozycjePola.Add(CStr(CategoryList.EditValue))
        pozycjePola.Add(CStr(ProductList.EditValue))

        If IncludeAllCheck.Checked Then pozycjePola.Add("Wszystkie")

        Return CallerVerifier.GetString2(-1144802412) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803770) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803454) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803097) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803295) + MainMenuHelper.EditionName +
               CallerVerifier.GetString2(-1144799491) + AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(pozycjePola))) +
               CallerVerifier.GetString2(-1144802807) + AppHelper.FormatQuotedDate(FromDate.Text) +
               CallerVerifier.GetString2(-1144802318) + AppHelper.FormatQuotedDate(ToDate.Text) + CallerVerifier.GetString2(-1144100262) &
               IIf(LookupButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & LookupButton.Tag & CallerVerifier.GetString2(-1144051193)) &
               CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1144799263)
    End Function

    ''' <summary>
    ''' Built like BuildFilterQuery, but ends with BuildDetailSort, so an invalid second-tab sort
    ''' cancels the whole load.
    ''' </summary>
    Private Function BuildDetailQuery() As String
        If DataAccess.IsDirty Then
            Return BuildDetailQuerySql()
        Else
            pozycjePola.Clear()

            pozycjePola.Add(CStr(CategoryList.EditValue))
            pozycjePola.Add(CStr(ProductList.EditValue))

            If IncludeAllCheck.Checked Then pozycjePola.Add("Wszystkie")

            Return CallerVerifier.GetString2(-1144799282) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803770) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803454) + MainMenuHelper.EditionName +
                   CallerVerifier.GetString2(-1144812459) + AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(pozycjePola))) +
                   CallerVerifier.GetString2(-1144802807) + AppHelper.FormatQuotedDate(FromDate.Text) +
                   CallerVerifier.GetString2(-1144802318) + AppHelper.FormatQuotedDate(ToDate.Text) + CallerVerifier.GetString2(-1144100262) &
                   IIf(LookupButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & LookupButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                   CallerVerifier.GetString2(-1144219520) & BuildDetailSort()
        End If
    End Function

    ''' <summary>
    ''' SqlClient text for the detail table; it differs from the OleDb branch only in its opening
    ''' and list-clause pieces, and uses the same date, tag and sort parts.
    ''' </summary>
    Private Function BuildDetailQuerySql() As String
        pozycjePola.Clear()

        pozycjePola.Add(CStr(CategoryList.EditValue))
        pozycjePola.Add(CStr(ProductList.EditValue))

        If IncludeAllCheck.Checked Then pozycjePola.Add("Wszystkie")

        Return CallerVerifier.GetString2(-1144811884) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803770) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1144803454) + MainMenuHelper.EditionName +
               CallerVerifier.GetString2(-1144808336) + AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(pozycjePola))) +
               CallerVerifier.GetString2(-1144802807) + AppHelper.FormatQuotedDate(FromDate.Text) +
               CallerVerifier.GetString2(-1144802318) + AppHelper.FormatQuotedDate(ToDate.Text) + CallerVerifier.GetString2(-1144100262) &
               IIf(LookupButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & LookupButton.Tag & CallerVerifier.GetString2(-1144051193)) &
               CallerVerifier.GetString2(-1144219520) & BuildDetailSort()
    End Function

    ''' <summary>
    ''' Levels come from the second tab, top combo first. Level 2 needs level 1, and level 3 needs
    ''' level 2. A gap shows a message and cancels the run. Any other exception gives an empty
    ''' sort.
    ''' </summary>
    Private Function BuildDetailSort() As String
        Try
            Dim sort2, sort3, strsort As String
            Dim sort1 As String = String.Empty
            sort2 = String.Empty
            sort3 = String.Empty

            ' Level 1 is SecondTabThirdCombo, level 2 SecondTabSecondCombo and level 3
            ' SecondTabCombo; an empty result means that level is unused.
            sort1 = GetDetailSortColumn(SecondTabThirdCombo)
            sort2 = GetDetailSortColumn(SecondTabSecondCombo)
            sort3 = GetDetailSortColumn(SecondTabCombo)

            If (sort2.Length > 0 Or sort3.Length > 0) And sort1.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            If sort3.Length > 0 And sort2.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If sort1.Length > 0 Then
                ' Each level's direction text is chosen by its own check box. With only level 1
                ' set, the result is the prefix, the column and one direction.
                strsort = CallerVerifier.GetString2(-1144148638) + sort1 & IIf(SecondTabThirdCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If
            ' Each later level is appended after a separator, in order, so levels 1 and 3 alone
            ' never reach this point.
            If sort2.Length > 0 Then strsort = strsort + (CallerVerifier.GetString2(-1144066343) + sort2 & IIf(SecondTabSecondCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            If sort3.Length > 0 Then strsort = strsort + (CallerVerifier.GetString2(-1144066343) + sort3 & IIf(SecondTabCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))

            Return strsort
        Catch ex As OperationCanceledException
            Throw
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same structure as BuildDetailSort, for the first tab. The combos are FirstTabThirdCombo,
    ''' FirstTabSecondCombo and FirstTabCombo, with FirstTabThirdCheck, FirstTabOptionCheck and
    ''' FirstTabCheck setting each direction. With combos "Brak", empty and "Symbol", level 3 is set
    ''' without level 2, so the message is shown and the run is cancelled.
    ''' </summary>
    Private Function BuildMainSort() As String
        Try
            Dim sort2, sort3, strsort As String
            Dim sort1 As String = String.Empty
            sort2 = String.Empty
            sort3 = String.Empty

            sort1 = GetMainSortColumn(FirstTabThirdCombo)
            sort2 = GetMainSortColumn(FirstTabSecondCombo)
            sort3 = GetMainSortColumn(FirstTabCombo)

            If (sort2.Length > 0 Or sort3.Length > 0) And sort1.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            If sort3.Length > 0 And sort2.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate("Info"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If sort1.Length > 0 Then
                strsort = CallerVerifier.GetString2(-1144148638) + sort1 & IIf(FirstTabThirdCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If
            If sort2.Length > 0 Then strsort = strsort + (CallerVerifier.GetString2(-1144066343) + sort2 & IIf(FirstTabOptionCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            If sort3.Length > 0 Then strsort = strsort + (CallerVerifier.GetString2(-1144066343) + sort3 & IIf(FirstTabCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))

            Return strsort
        Catch ex As OperationCanceledException
            ' Re-thrown so the click handler stops the run; any other error falls to the next
            ' Catch and gives an unsorted query.
            Throw
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Compares the combo's EditValue with labels translated at run time, so the combo items must
    ''' hold the translated text. Any unmatched value, including an empty one, returns an empty
    ''' string, which means the level is unused.
    ''' </summary>
    Private Function GetDetailSortColumn(combo As ComboBoxEdit) As String

        Dim sT As Object = combo.EditValue
        If sT = TranslationModule.Translate("Firma+Dzień") Then
            Return CallerVerifier.GetString2(-1144099425)
        ElseIf sT = TranslationModule.Translate("Data od-do") Then
            Return CallerVerifier.GetString2(-1144838959)
        ElseIf sT = TranslationModule.Translate("Data od") Then
            Return CallerVerifier.GetString2(-1144223305)
        ElseIf sT = TranslationModule.Translate("Data do") Then
            ' This label maps to the Nazwa column, which the preview also fills on its opening
            ' rows.
            Return "Nazwa"
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Maps first-tab labels to main-query sort columns by exact comparison with the translated
    ''' label. The "Grupa glowna " label includes its trailing space, so the combo item must match
    ''' it exactly.
    ''' </summary>
    Private Function GetMainSortColumn(combo As ComboBoxEdit) As String

        Dim sT As Object = combo.EditValue
        If sT = TranslationModule.Translate("Brak") Then
            Return CallerVerifier.GetString2(-1144295961)
        ElseIf sT = TranslationModule.Translate("Data od-do") Then
            Return CallerVerifier.GetString2(-1144791252)
        ElseIf sT = TranslationModule.Translate("Data od") Then
            ' This choice includes EditionName in the sort expression, just as the query text
            ' itself does.
            Return CallerVerifier.GetString2(-1144791243) + MainMenuHelper.EditionName
        ElseIf sT = TranslationModule.Translate("Data do") Then
            Return CallerVerifier.GetString2(-1144791294)
        ElseIf sT = TranslationModule.Translate("Firma") Then
            Return CallerVerifier.GetString2(-1144840938)
        ElseIf sT = TranslationModule.Translate("Operator") Then
            Return CallerVerifier.GetString2(-1144840483)
        ElseIf sT = TranslationModule.Translate("Rodzaj dokumentu") Then
            Return CallerVerifier.GetString2(-1144840522)
        ElseIf sT = TranslationModule.Translate("Grupa glowna ") Then
            Return CallerVerifier.GetString2(-1144807188)
        ElseIf sT = TranslationModule.Translate("Grupa") Then
            Return CallerVerifier.GetString2(-1144807184)
        ElseIf sT = TranslationModule.Translate("Symbol") Then
            Return CallerVerifier.GetString2(-1144807201)
        ElseIf sT = TranslationModule.Translate("Kontrahent") Then
            Return CallerVerifier.GetString2(-1144807252)
        ElseIf sT = TranslationModule.Translate("Miejscowosc dostawy") Then
            Return CallerVerifier.GetString2(-1144232832)
        ElseIf sT = TranslationModule.Translate("Wojewodztwo") Then
            Return CallerVerifier.GetString2(-1144232636)
        ElseIf sT = TranslationModule.Translate("Kurs waluty") Then
            Return CallerVerifier.GetString2(-1144232732)
        ElseIf sT = TranslationModule.Translate("Data faktury") Then
            Return CallerVerifier.GetString2(-1144232568)
        ElseIf sT = TranslationModule.Translate("Data realizacji") Then
            Return CallerVerifier.GetString2(-1144232197)
        ElseIf sT = TranslationModule.Translate("Data platnosci") Then
            Return CallerVerifier.GetString2(-1144232649)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' The second-tab checks set the sort direction of their level; this handler only refreshes the
    ''' check's caption.
    ''' </summary>
    Private Sub SecondTabThirdCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondTabThirdCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondTabThirdCheck)
    End Sub

    Private Sub SecondTabSecondCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondTabSecondCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondTabSecondCheck)
    End Sub

    Private Sub SecondTabCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondTabCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondTabCheck)
    End Sub

    ''' <summary>
    ''' Re-queries both dates even when editors were passed to the constructor, and re-checks both
    ''' lists. The sort combos and the LookupButton mode are left unchanged.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ApplyEarliestDate()
        ApplyLatestDate()
        CategoryList.CheckAll()
        ProductList.CheckAll()
        IncludeAllCheck.Checked = True
    End Sub

    ''' <summary>
    ''' Counts the comma-separated items, so an EditValue of "a, b, c" gives 3. In VB, Nothing also
    ''' equals String.Empty, which gives 0, and any other error leaves the label unchanged.
    ''' </summary>
    Private Sub CategoryList_EditValueChanged(sender As Object, e As EventArgs) Handles CategoryList.EditValueChanged
        Try

            Dim col As Short
            If CategoryList.EditValue = String.Empty Then
                col = 0
            Else
                col = CategoryList.EditValue.ToString.Split(","c).Length
            End If

            CategoryCountLabel.Text = String.Format("{0} {1}", TranslationModule.Translate("Wybierz sprzedawców"), col)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same count as for CategoryList, shown with the ProductList label.
    ''' </summary>
    Private Sub ProductList_EditValueChanged(sender As Object, e As EventArgs) Handles ProductList.EditValueChanged
        Try

            Dim col As Short
            If ProductList.EditValue = String.Empty Then
                col = 0
            Else
                col = ProductList.EditValue.ToString.Split(","c).Length
            End If

            ProductCountLabel.Text = String.Format("{0} {1}", TranslationModule.Translate("Wybierz Gatunek"), col)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' LookupButton itself is passed to the modal selector, so any change made there to its Tag or
    ''' TabIndex changes the mode that later queries read. The form is disposed once the dialog
    ''' closes.
    ''' </summary>
    Private Sub LookupButton_Click(sender As Object, e As EventArgs) Handles LookupButton.Click

        Dim formZ As PageSelectorForm
        formZ = New PageSelectorForm(String.Empty,
            1024,
            728,
            String.Empty,
            Nothing,
            String.Empty,
            True,
            True,
            True,
            True,
            True,
            True,
            True,
            True,
            True,
            LookupButton,
            TranslationModule.Translate("Sortuj"))

        Me.AddOwnedForm(formZ)
        formZ.ShowDialog()
        formZ.Dispose()
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click

        ' The current path is passed as the starting value, and the chosen file becomes the layout
        ' that the preview loads.
        ReferenceText.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), ReferenceText.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)

    End Sub

    Private Sub ShowProgressCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ShowProgressCheck.CheckedChanged
        ' The group only shows or hides the progress bar; the preview reads ShowProgressCheck
        ' directly.
        ProgressGroup.Visible = ShowProgressCheck.Checked
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        ' Hiding the button is the cancel signal, which the preview loop checks after DoEvents.
        CancelButton.Visible = False
    End Sub

    ''' <summary>
    ''' The first-tab checks choose the direction of their main-sort level; this handler only
    ''' updates the caption.
    ''' </summary>
    Private Sub FirstTabThirdCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstTabThirdCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstTabThirdCheck)
    End Sub

    Private Sub FirstTabOptionCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstTabOptionCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstTabOptionCheck)
    End Sub

    Private Sub FirstTabCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstTabCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstTabCheck)
    End Sub
End Class
