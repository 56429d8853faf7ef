' A dialog that collects a date range, a set of checked items and an optional template key, then
' builds three SQL texts from them and previews a report over the results. Load sets up the
' controls: an access check, the start and end dates (taken from editors passed by the caller or
' from database extremes), the item list and its initial checks, and the picker button state.
' RunReportButton_Click runs BuildMainQuery, BuildDetailQuery and BuildSummaryQuery in turn on one
' adapter, adds a settings table and relates the tables. OpenPickerButton's Tag and TabIndex carry
' the template choice into BuildMainQuery, and DataAccess.BaseUrl is shared scratch space for
' query text throughout.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportParametersForm3
    Inherits XtraForm
    Dim _Vorlagekey As String
    Dim _anzahl As Integer

    Dim _vonDate As DateEdit
    Dim _bisDate As DateEdit
    ''' <summary>
    ''' Both dates are optional. When an editor is Nothing, Load reads that date from the database
    ''' instead. An empty key leaves the picker button in its "no template" state.
    ''' </summary>
    Sub New(Optional Vorlagekey As String = "", Optional ByVal vonDate As DateEdit = Nothing, Optional ByVal bisDate As DateEdit = Nothing)
        ' Required by the Windows Form Designer
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _Vorlagekey = Vorlagekey

        _vonDate = vonDate
        _bisDate = bisDate

    End Sub

    Private Sub ReportParametersForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 114 gates the form. The splash screen is closed first so the error box is
            ' not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(114, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Berechtigungs Key:") & 114 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("ACHTUNG"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

            ' A caller's editor value is copied as is. Only when no editor was passed does
            ' UpdateStartDateEdit or UpdateEndDateEdit query the database.
            If Not _vonDate Is Nothing Then StartDateEdit.EditValue = _vonDate.EditValue Else UpdateStartDateEdit()
            If Not _bisDate Is Nothing Then EndDateEdit.EditValue = _bisDate.EditValue Else UpdateEndDateEdit()

            Dim fArrSql As String = String.Empty
            ' With USE_ARRAY on and a non-empty condition, the semicolon list becomes an IN list.
            ' For example, "3;7;9" turns into "3,7,9" and gives "where kd_ma in (3,7,9)".
            ' Otherwise every row of Kunden_Lieferland is offered.
            If DataAccess.RegistryStore.GetValue("USE_ARRAY", False) And DataAccess.RegistryStore.GetValue("INIARRMANDANTCONDITION", String.Empty).ToString.Length > 0 Then fArrSql = DataAccess.RegistryStore.GetValue("INIARRMANDANTCONDITION", String.Empty).ToString.Replace(";"c, ","c)
            ' The query text is kept in Tag so the same text drives the binding. kd_ma is the
            ' checked value and maName is what the user sees.
            ItemsCombo.Tag = "select kd_ma, maName from Kunden_Lieferland " & IIf(fArrSql.Length > 0, " where kd_ma in (" & fArrSql & ") ", String.Empty) & "  order by maName"
            GridHelper.BindCheckedComboBoxToQuery(ItemsCombo, CStr(ItemsCombo.Tag), "kd_ma", "maName")

            ' The initial checks come from the current user's keyAccount rows, selected by the
            ' user id in DataAccess.Yes2.
            DataAccess.BaseUrl = "SELECT keyAccount AS wert from Benutzer " &
                          " WHERE UserID = " & DataAccess.Yes2 & CallerVerifier.GetString2(-1144100262)
            ' The concatenated keyAccount values become the combo's EditValue. RefreshEditValue
            ' then updates the check marks to match.
            ItemsCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144066343), False)
            ItemsCombo.RefreshEditValue()

            ' A template key sets TabIndex to 1, which tells BuildMainQuery to add a template
            ' condition using Tag. Without a key, the button shows a count from a scalar query,
            ' and TabIndex 0 means no template condition. ResetDatesButton_Click repeats this
            ' block, so both must change together.
            If _Vorlagekey.Length > 0 Then
                OpenPickerButton.Tag = _Vorlagekey
                OpenPickerButton.TabIndex = 1
                OpenPickerButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate("Vorlage öffnen"))
            Else
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1142289288)
                OpenPickerButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Vorlage öffnen"), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))
                OpenPickerButton.Tag = String.Empty
                OpenPickerButton.TabIndex = 0
            End If

            ' The same test in RunReportButton_Click decides whether a custom layout path is
            ' offered. Otherwise the layout group is hidden.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = CallerVerifier.GetString2(-1144101506) Then
                txtVorlage.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Lieferschein Systemberater")
            Else
                FilterGroup.Visible = False
            End If

        Catch ex As Exception
            ' Errors are shown as a timed alert instead of being thrown, so the form still opens
            ' with whatever was set before the failure.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This is in Finally so the form is translated even after an error.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the end date with the scalar query's result, but only if it is later than the
    ''' 01.01.1970 floor. A DBNull or earlier result leaves the floor in place, and AliceBlue then
    ''' marks the default while Azure marks a database date. Exceptions are swallowed, so on failure
    ''' the editor keeps its previous value.
    ''' </summary>
    Public Sub UpdateEndDateEdit()
        Try
            Dim comDate As Object = CDate("01.01.1970")

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144842473)
            Dim helpsdate As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not helpsdate Is DBNull.Value Then If helpsdate > comDate Then comDate = helpsdate
            If Not helpsdate Is DBNull.Value Then If helpsdate > comDate Then comDate = helpsdate

            If comDate = CDate("01.01.1970") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            EndDateEdit.EditValue = comDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors UpdateEndDateEdit with a 01.01.2029 ceiling, taking the database date only if it is
    ''' earlier. For example, a result of 15.03.2021 is used and the back color becomes Azure.
    ''' DBNull keeps 01.01.2029 with AliceBlue.
    ''' </summary>
    Public Sub UpdateStartDateEdit()
        Try
            Dim comDate As Object = CDate("01.01.2029")

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144841764)
            Dim helpsdate As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not helpsdate Is DBNull.Value Then If helpsdate < comDate Then comDate = helpsdate

            If comDate = CDate("01.01.2029") Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = comDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds the master query from fixed fragments, feature-dependent display text, three lookup
    ''' strings, the checked items, both date editors' text and the optional template condition. The
    ''' result is also left in DataAccess.BaseUrl. Its rows are filled first, so they become the
    ''' report's DataMember table.
    ''' </summary>
    Public Function BuildMainQuery() As String
        ' Each of the three lookup strings adds its fragment only when non-empty. If all three are
        ' empty, no lookup condition is added.
        Dim _lsnr As String = DataAccess2.GetStringByLookup("r")
        Dim _jrlsnr As String = DataAccess2.GetStringByLookup("R")
        Dim _lspos As String = DataAccess2.GetStringByLookup("P")
        DataAccess.BaseUrl = CallerVerifier.GetString2(-1142554118) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) &
            CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) &
            CallerVerifier.GetString2(-1142547532) & DataAccess.DefaultBackgroundPath &
            CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
            CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath &
            CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
            CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath &
            CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
            CallerVerifier.GetString2(-1142547597) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            CallerVerifier.GetString2(-1144120393) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143260408), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1143259926), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144328533), MainMenuHelper.FeatureFourEnabled, String.Empty) &
            CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144672855), MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            CallerVerifier.GetString2(-1142547334) & DataAccess.Yes2 & CallerVerifier.GetString2(-1142553106) &
            IIf(_lsnr.Length > 0, CallerVerifier.GetString2(-1143275325) & _lsnr & CallerVerifier.GetString2(-1144186110), String.Empty) & String.Empty &
            IIf(_jrlsnr.Length > 0, CallerVerifier.GetString2(-1143275353) & _jrlsnr & CallerVerifier.GetString2(-1144186110), String.Empty) & String.Empty &
            IIf(_lspos.Length > 0, CallerVerifier.GetString2(-1143275365) & _lspos & CallerVerifier.GetString2(-1144186110), String.Empty) &
            CallerVerifier.GetString2(-1143275512) &
            CallerVerifier.GetString2(-1143274912) &
            CallerVerifier.GetString2(-1143274589) &
            CallerVerifier.GetString2(-1143274258) &
            CallerVerifier.GetString2(-1143274399) &
            CallerVerifier.GetString2(-1143274016) &
            CallerVerifier.GetString2(-1143274137) &
            CallerVerifier.GetString2(-1142552993) &
            CallerVerifier.GetString2(-1142552652) &
            CallerVerifier.GetString2(-1142552355) &
            CallerVerifier.GetString2(-1142552576) &
            CallerVerifier.GetString2(-1142552276) &
            CallerVerifier.GetString2(-1142551922) &
            CallerVerifier.GetString2(-1142551976) &
            ItemsCombo.EditValue &
            CallerVerifier.GetString2(-1144790676) & AppHelper.FormatQuotedDate(StartDateEdit.Text) &
            CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
            CallerVerifier.GetString2(-1144155616) &
            IIf(OpenPickerButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143715326) & OpenPickerButton.Tag & ") ") &
            CallerVerifier.GetString2(-1142552053)

        ' The items text is inserted exactly as the combo holds it, so the combo's separator must
        ' fit the query's list syntax.
        Return DataAccess.BaseUrl
    End Function

    ''' <summary>
    ''' Shares the items and date filter tail with BuildMainQuery but adds no template condition.
    ''' FormLauncher.ColorSchemeIndex is inserted four times among the leading fragments.
    ''' </summary>
    Public Function BuildDetailQuery() As String
        If DataAccess.IsLocalMode Then
            Return CallerVerifier.GetString2(-1142546899) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142546561) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142497066) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142497159) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142497279) &
                ItemsCombo.EditValue &
                CallerVerifier.GetString2(-1144790676) & AppHelper.FormatQuotedDate(StartDateEdit.Text) &
                CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1144155616)
        Else
            Return CallerVerifier.GetString2(-1142546899) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142546561) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142497066) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142497159) & FormLauncher.ColorSchemeIndex &
                CallerVerifier.GetString2(-1142497279) &
                ItemsCombo.EditValue &
                CallerVerifier.GetString2(-1144790676) & AppHelper.FormatQuotedDate(StartDateEdit.Text) &
                CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1144155616)
        End If
    End Function

    ''' <summary>
    ''' Same items and date tail as the other two queries. FormLauncher.ColorSchemeIndex is inserted
    ''' seven times, and a further fragment closes the text.
    ''' </summary>
    Public Function BuildSummaryQuery() As String
        Return CallerVerifier.GetString2(-1142496691) & FormLauncher.ColorSchemeIndex &
            CallerVerifier.GetString2(-1142496306) & FormLauncher.ColorSchemeIndex &
            CallerVerifier.GetString2(-1142496501) & FormLauncher.ColorSchemeIndex &
            CallerVerifier.GetString2(-1142496080) & FormLauncher.ColorSchemeIndex &
            CallerVerifier.GetString2(-1142496153) & FormLauncher.ColorSchemeIndex &
            CallerVerifier.GetString2(-1142496193) & FormLauncher.ColorSchemeIndex &
            CallerVerifier.GetString2(-1142495966) & FormLauncher.ColorSchemeIndex &
            CallerVerifier.GetString2(-1142495597) &
            ItemsCombo.EditValue &
            CallerVerifier.GetString2(-1144790676) & AppHelper.FormatQuotedDate(StartDateEdit.Text) &
            CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
            CallerVerifier.GetString2(-1144155616) &
            CallerVerifier.GetString2(-1142495414)
    End Function

    Private Sub RunReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RunReportButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' An empty selection stops the run before any query. The early Exit still passes
            ' through Finally, so the cursor is restored.
            If ItemsCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Bitte wählen Sie mindestens 1 Mandant aus"), TranslationModule.Translate("ACHTUNG"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim ds As New DataSet
            Dim report As XtraReport

            ' Local mode uses a SqlDataAdapter on DataAccess.SelectCommand. Otherwise the shared
            ' connection is opened first and an OleDb adapter is used. In both cases one adapter
            ' is reused by swapping CommandText, and each Fill adds a table under the given name.
            If DataAccess.IsLocalMode Then
                Dim da As New SqlDataAdapter(BuildMainQuery(), DataAccess.SelectCommand)
                ds = New DataSet
                da.Fill(ds, "Nummernlauf")

                da.SelectCommand.CommandText = BuildDetailQuery()
                da.Fill(ds, "Buchung")

                da.SelectCommand.CommandText = BuildSummaryQuery()
                da.Fill(ds, "BuchungZ1")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim da As New OleDbDataAdapter(BuildMainQuery(), DataAccess2.OleConnection)
                ds = New DataSet
                da.Fill(ds, "Nummernlauf")

                da.SelectCommand.CommandText = BuildDetailQuery()
                da.Fill(ds, "Buchung")

                da.SelectCommand.CommandText = BuildSummaryQuery()
                da.Fill(ds, "BuchungZ1")
            End If

            ' A DataTable can belong to only one DataSet, so the settings table is added as a
            ' copy.
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

            ' Both relations join Nummernlauf.lskey to re_kd in the child tables. All three Fill
            ' calls must have run first, or the table lookups by name find nothing.
            ds = DataAccess2.AddRelation(ds, ds.Tables("Nummernlauf"), ds.Tables("Buchung"), "lskey", "re_kd", False, CallerVerifier.GetString2(-1142495008))
            ds = DataAccess2.AddRelation(ds, ds.Tables("Nummernlauf"), ds.Tables("BuchungZ1"), "lskey", "re_kd", False, "BuchungZ2")

            ' Must stay the same test as in Load, which only shows txtVorlage when it passes.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = CallerVerifier.GetString2(-1144101506) Then
                report = GridHelper.LoadReportLayout(txtVorlage.Text, False)

                ' If the layout cannot be loaded, nothing is previewed and no message is shown.
                If Not report Is Nothing Then
                    ' A custom layout must define parameters named DAT1 and DAT2, like the
                    ' built-in report.
                    report.Parameters("DAT1").Value = StartDateEdit.EditValue
                    report.Parameters("DAT2").Value = EndDateEdit.EditValue
                    report.DataSource = ds
                    ' Tables(0) is Nummernlauf because it was filled first. Changing the Fill
                    ' order changes the report's master table.
                    report.DataMember = ds.Tables(0).TableName
                    TranslationModule.TranslateReport(report)
                    report.ShowPreview()
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Lieferschein Ausdruck erstellt"))
                End If
            Else
                ' The built-in report gets the same parameters, data and master table as a custom
                ' layout.
                Dim detailRpt As New DetailReport
                detailRpt.Parameters("DAT1").Value = StartDateEdit.EditValue
                detailRpt.Parameters("DAT2").Value = EndDateEdit.EditValue

                '=========================kein Unterschied ob SQL oder Access ======
                detailRpt.DataSource = ds
                detailRpt.DataMember = ds.Tables(0).TableName
                TranslationModule.TranslateReport(detailRpt)
                detailRpt.ShowPreview()
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("Lieferschein Ausdruck erstellt"))
            End If

        Catch ex As Exception
            ' Any failure in querying, relating or previewing ends here with a message box. No
            ' report is shown.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("ACHTUNG"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Restores the cursor on every path, including the early exit for an empty selection.
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Load, this always rereads both dates from the database, ignoring any editors the
    ''' caller passed. It also checks every item rather than the user's keyAccount set. The picker
    ''' state is reset exactly as in Load.
    ''' </summary>
    Private Sub ResetDatesButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetDatesButton.Click
        UpdateStartDateEdit()
        UpdateEndDateEdit()
        ItemsCombo.CheckAll()

        If _Vorlagekey.Length > 0 Then
            OpenPickerButton.Tag = _Vorlagekey
            OpenPickerButton.TabIndex = 1
            OpenPickerButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate("Vorlage öffnen"))
        Else
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142289288)
            OpenPickerButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Vorlage öffnen"), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))
            OpenPickerButton.Tag = String.Empty
            OpenPickerButton.TabIndex = 0
        End If
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        ' Returns the chosen template path into txtVorlage. RunReportButton_Click loads its layout
        ' from there.
        txtVorlage.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), txtVorlage.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub OpenPickerButton_Click(sender As Object, e As EventArgs) Handles OpenPickerButton.Click
        ' The button itself is handed to SelectionForm3. Afterwards, BuildMainQuery reads the
        ' button's Tag and TabIndex.
        Dim frm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, OpenPickerButton, TranslationModule.Translate("Vorlage öffnen"), Nothing)
        AddOwnedForm(frm)
        ' ShowDialog blocks until the picker closes. The form is then disposed, since a dialog
        ' shown this way is not disposed on close.
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
