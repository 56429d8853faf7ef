' Builds a per-employee report of two pay ratios over a chosen date range, then shows it as a
' printed report or in a grid window. Load fills in the default dates and binds the two checked
' lists. Preview or Viewer then calls GetSegment, which reads the employee list. For each employee
' it runs one query per checked list, each returning GajiDibayar and GajiPokokBln, and stores
' GajiPokokBln/GajiDibayar as that period's ratio. GetSegment also writes pooled totals into
' gTotHr1, gTotHr2 and gRatio, which PreviewButton reads right after the call, so the call must
' come first.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraReports.UI

Public Class ReportFilterForm8
    ''' <summary>
    ''' Employee filter from the caller. When it is non-empty, Load stores it in BrowseButton.Tag
    ''' and sets BrowseButton.TabIndex to 1, and GetSegment uses that flag to choose which SQL
    ''' fragment to splice in.
    ''' </summary>
    Dim fCari As String
    ''' <summary>
    ''' Optional date editors owned by the caller. When they are given, their values seed this
    ''' form's range instead of the values computed from the database.
    ''' </summary>
    Dim vHr1, vHr2 As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Pooled ratios written by GetSegment: total GajiPokokBln divided by total GajiDibayar for
    ''' each period, and their relative difference. PreviewButton passes all three to the report as
    ''' parameters.
    ''' </summary>
    Dim gTotHr1 As Decimal
    Dim gTotHr2 As Decimal
    Dim gRatio As Decimal

    Public Sub New(Optional ByVal aFilter As String = "", Optional ByVal _hr1 As DevExpress.XtraEditors.DateEdit = Nothing, Optional ByVal _hr2 As DevExpress.XtraEditors.DateEdit = Nothing)
        InitializeComponent()
        fCari = aFilter
        vHr1 = _hr1
        vHr2 = _hr2
    End Sub

    ''' <summary>
    ''' Sets the end date to the later of the newest TglMasuk in kokar and the newest transdate in
    ''' payrollkar, counting only rows whose FlagID is not 'Y'.
    ''' </summary>
    Public Sub SetDefaultEndDate()
        Try
            ' 1900-01-01 is a floor that any real date beats. It reads the same in day-first and
            ' month-first formats, so CDate gives the same value under any culture.
            Dim vTgl As Object = CDate("01/01/1900")
            ' DataAccess.ControlTypeName serves as a shared slot that holds the SQL text just
            ' before each DataAccess2 call.
            DataAccess.ControlTypeName = "Select max(TglMasuk) as dt from kokar where FlagID <>'Y' "
            Dim tanggal As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' MAX over no matching rows returns DBNull, so that result is skipped and vTgl keeps
            ' its earlier value.
            If Not tanggal Is DBNull.Value Then
                If tanggal > vTgl Then vTgl = tanggal
            End If
            DataAccess.ControlTypeName = "Select max(transdate)  as dt from payrollkar where FlagID <>'Y' "
            tanggal = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not tanggal Is DBNull.Value Then
                If tanggal > vTgl Then vTgl = tanggal
            End If
            ' The colour tells the user whether a real date was found: AliceBlue means neither
            ' table gave one and the editor shows the 1900 floor, Azure means a date was found.
            If vTgl = CDate("01/01/1900") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            EndDateEdit.EditValue = vTgl
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of SetDefaultEndDate. It takes the earliest TglMasuk and transdate, starting from a
    ''' 2111-01-01 ceiling that any real date falls below.
    ''' </summary>
    Public Sub SetDefaultStartDate()
        Try
            Dim vTgl As Object = CDate("01/01/2111")
            DataAccess.ControlTypeName = "Select Min(TglMasuk) as dt from kokar where FlagID <>'Y' "
            Dim tanggal As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not tanggal Is DBNull.Value Then
                If tanggal < vTgl Then vTgl = tanggal
            End If
            DataAccess.ControlTypeName = "Select min(transdate)  as dt from payrollkar where FlagID <>'Y' "
            tanggal = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not tanggal Is DBNull.Value Then
                If tanggal < vTgl Then vTgl = tanggal
            End If
            If vTgl = CDate("01/01/2111") Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = vTgl
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs in this order: access checks, date defaults, filter button state, list binding, list
    ''' preselection, and custom-layout visibility. Any exception becomes a 10-second alert, and the
    ''' form is translated in every case.
    ''' </summary>
    Private Sub ReportFilterForm8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(132, "14156420") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Maaf anda tidak diperkenankan mengakses menu ini. Kode Menu: ") & 132 & " Hubungi admin Anda." & AppHelper.AppInfo, TranslationModule.Translate("Salah Akses"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "1" Then
                XtraMessageBox.Show(TranslationModule.Translate("Anda tidak diperkenankan mengubah setup2 dasar program."), TranslationModule.Translate("Salah Akses"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Dates from the caller's editors take precedence. Only when an editor is missing does
            ' the form query the data for a default.
            If Not vHr1 Is Nothing Then
                StartDateEdit.EditValue = vHr1.EditValue
            Else
                SetDefaultStartDate()
            End If
            If Not vHr2 Is Nothing Then
                EndDateEdit.EditValue = vHr2.EditValue
            Else
                SetDefaultEndDate()
            End If

            ' Defaults to keeping rows whose current ratio is zero, because the exclusion in
            ' GetSegment only applies while this box is unchecked.
            ExcludeZeroCountCheck.Checked = True
            SortFieldCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            ' With a preset filter the button shows a fixed notice and no count. Without one, the
            ' button shows a count from a scalar query. GetSegment later parses the digits in this
            ' text to size the progress bar.
            If fCari.Length > 0 Then
                BrowseButton.Text = TranslationModule.Translate("Filter") & " [Terdapat Filter yang sudah aktif]"
                BrowseButton.Tag = fCari
                BrowseButton.TabIndex = 1
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
                BrowseButton.Text = String.Format("{0} ({1})", TranslationModule.Translate("Filter"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                BrowseButton.Tag = String.Empty
                BrowseButton.TabIndex = 0
            End If

            Dim firstFilter As String = String.Empty
            ' A registry-style setting can restrict the first list. When its flag is on and its
            ' value is non-empty, semicolons become commas, for example "A;B" becomes "A,B",
            ' before the value is spliced into the list query.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then firstFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            ' Tag keeps the full query text so that BindCheckedComboBoxToQuery, and anything else
            ' reading Tag, uses the same statement.
            FirstFilterList.Tag = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841677) & IIf(firstFilter.Length > 0, CallerVerifier.GetString2(-1144841228) & firstFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(FirstFilterList, CStr(FirstFilterList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            Dim secondFilter As String = String.Empty
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0 Then secondFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
            SecondFilterList.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841418) & IIf(secondFilter.Length > 0, CallerVerifier.GetString2(-1144841013) & secondFilter & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(SecondFilterList, CStr(SecondFilterList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            ' A separate query supplies the initially checked items. ConcatenateColumn joins its
            ' column into one value, and RefreshEditValue makes the list show those checks.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841069)
            FirstFilterList.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            FirstFilterList.RefreshEditValue()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841172)
            SecondFilterList.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            SecondFilterList.RefreshEditValue()

            ' The search box, which holds a custom report layout path, is shown only under the
            ' same condition that makes PreviewButton load that layout instead of ListingReport11.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "1" Then
                SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1144840707))
            Else
                SearchGroup.Visible = False
            End If

        Catch exp As Exception
            GridHelper.ShowTimedAlert(exp.Message.ToString, 10000)
        Finally
            ' This sits in Finally, so the form is translated even when setup fails partway
            ' through.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the employee table sorted by SortFieldCombo, or Nothing after showing the error if
    ''' anything throws. It also overwrites gTotHr1, gTotHr2 and gRatio on each successful run.
    ''' </summary>
    Private Function GetSegment() As DataTable
        Try
            Dim Tbl As New DataTable
            ' "Urut" is the display row number assigned before filtering, so rows dropped later
            ' leave gaps. "Karyawan" holds the employee key used in the per-employee queries.
            DataAccess.AddIntColumn(Tbl, "Urut", -1, False, 0, False)
            DataAccess.AddIntColumn(Tbl, "Karyawan", -1, False, 0, False)

            DataAccess.AddStringColumn(Tbl, CallerVerifier.GetString2(-1144246835), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(Tbl, CallerVerifier.GetString2(-1144246832), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(Tbl, "Departemen", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(Tbl, CallerVerifier.GetString2(-1144231946), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(Tbl, "Punishment", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(Tbl, "Kelompok", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(Tbl, "Rasio Bulan Sebelum", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(Tbl, "Rasio Bulan Berjalan", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(Tbl, CallerVerifier.GetString2(-1144842277), True, String.Empty, 0, -1)

            Tbl.TableName = "Bantuan"
            Dim total As Decimal = 0
            Dim totals As Decimal = 0
            Dim totals1 As Decimal = 0
            Dim totalHari As Decimal = 0
            Me.Refresh()
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            Dim maxCount As Integer
            ' The progress maximum comes from the last run of digits in BrowseButton.Text, found
            ' by searching right to left. For example, "Filter (37)" gives 37. When a preset
            ' filter is active the text has no digits, so TryParse fails and the maximum stays
            ' unchanged.
            If Integer.TryParse(System.Text.RegularExpressions.Regex.Match(BrowseButton.Text, "\d+", System.Text.RegularExpressions.RegexOptions.RightToLeft).Value, maxCount) Then ProgressBar.Properties.Maximum = maxCount
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            ' The employee query takes one fragment when BrowseButton.TabIndex is 0 (no preset
            ' filter). Otherwise it wraps the text stored in BrowseButton.Tag.
            Dim sSQL As String = CallerVerifier.GetString2(-1144840888) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840938), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144840501) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840483), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144840543) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840522), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144840550) & IIf(BrowseButton.TabIndex = 0, CallerVerifier.GetString2(-1144840267), CallerVerifier.GetString2(-1144840341) & BrowseButton.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144840332)

            Dim cVar As New List(Of String)
            Dim dr As DataRow
            ' DataAccess.IsDirty chooses the SqlClient path or the OleDb path. Both branches
            ' compute the same columns and totals, and differ only in provider and query
            ' fragments.
            If DataAccess.IsDirty Then
                Dim rsT As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sSQL, True)
                Try
                    Dim rsTX As SqlDataReader
                    Dim Rt, rt2, rtio As Decimal
                    Dim Lanjutkan As Boolean
                    If rsT.HasRows Then
                        ' Called once before the loop so the form can repaint before the long
                        ' per-employee work starts.
                        Application.DoEvents()
                        Dim idx As Integer = 0
                        While rsT.Read()
                            dr = Tbl.NewRow
                            idx = idx + 1
                            ProgressBar.PerformStep()
                            dr("Urut") = idx
                            ' The employee key from the main reader is spliced into both
                            ' per-employee queries below, so every row costs two extra round
                            ' trips.
                            dr("Karyawan") = rsT("Urut")
                            dr(CallerVerifier.GetString2(-1144246835)) = rsT("NIK")
                            dr(CallerVerifier.GetString2(-1144246832)) = rsT("Nama")
                            dr("Departemen") = rsT(CallerVerifier.GetString2(-1144122413))
                            dr(CallerVerifier.GetString2(-1144231946)) = rsT("Mandor")
                            dr("Punishment") = rsT("Bagian")
                            dr("Kelompok") = rsT("Gologan")
                            cVar.Clear()
                            ' The list's checked value is wrapped in a one-item list and passed
                            ' through AppHelper.JoinNonBlank and
                            ' AppHelper.QuoteCommaSeparatedValues before going into the query. The
                            ' first list drives the "Rasio Bulan Sebelum" query.
                            cVar.Add(FirstFilterList.EditValue)
                            'Sumber Rasio Bulan Sebelum
                            sSQL = CallerVerifier.GetString2(-1144840396) & rsT("Urut") & CallerVerifier.GetString2(-1144790572) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(cVar)) &
                                CallerVerifier.GetString2(-1144790676) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                                CallerVerifier.GetString2(-1144155616) & CallerVerifier.GetString2(-1144790733)

                            ' Only the first row of this reader is used. When it has no rows, the
                            ' ratio cell and the running totals for this employee are not touched.
                            rsTX = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sSQL, True)
                            If rsTX.HasRows Then
                                rsTX.Read()
                                ' Null or empty amounts count as zero, so a missing GajiDibayar
                                ' leads to the zero-denominator branch below.
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiDibayar")) Then
                                    Rt = CDec(rsTX("GajiDibayar"))
                                Else
                                    Rt = 0
                                End If
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiPokokBln")) Then
                                    rt2 = CDec(rsTX("GajiPokokBln"))
                                Else
                                    rt2 = 0
                                End If
                                ' The ratio is GajiPokokBln over GajiDibayar, rounded to 4 places.
                                ' For example, 3,000,000 / 2,400,000 = 1.25, and a zero
                                ' GajiDibayar gives 0 instead of a division error.
                                If Rt <> 0 Then
                                    rtio = Math.Round(rt2 / Rt, 4)
                                Else
                                    rtio = 0
                                End If
                                dr("Rasio Bulan Sebelum") = rtio
                                ' The sums use the raw amounts, not the rounded ratio, and grow
                                ' for every employee read, including ones the zero-ratio filter
                                ' later drops.
                                total = total + rt2
                                totals = totals + Rt
                            End If
                            rsTX.Close()

                            'Sumber Rasio Bulan Berjalan
                            cVar.Clear()
                            ' The second checked list drives the "Rasio Bulan Berjalan" query. It
                            ' uses the same start and end dates as the first query.
                            cVar.Add(SecondFilterList.EditValue)
                            sSQL = CallerVerifier.GetString2(-1144790290) & rsT("Urut") & CallerVerifier.GetString2(-1144790133) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(cVar)) &
                                CallerVerifier.GetString2(-1144790196) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                                CallerVerifier.GetString2(-1144155616) & CallerVerifier.GetString2(-1144790247)

                            rsTX = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sSQL, True)
                            If rsTX.HasRows Then
                                rsTX.Read()
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiDibayar")) Then
                                    Rt = CDec(rsTX("GajiDibayar"))
                                Else
                                    Rt = 0
                                End If
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiPokokBln")) Then
                                    rt2 = CDec(rsTX("GajiPokokBln"))
                                Else
                                    rt2 = 0
                                End If
                                If Rt <> 0 Then
                                    rtio = Math.Round(rt2 / Rt, 4)
                                Else
                                    rtio = 0
                                End If
                                dr("Rasio Bulan Berjalan") = rtio
                                totals1 = totals1 + rt2
                                totalHari = totalHari + Rt
                            End If
                            rsTX.Close()

                            ' The relative change is Sebelum/Berjalan − 1. For example, 0.5 / 0.4
                            ' − 1 = 0.25. When the current ratio is zero the cell is set to 1
                            ' rather than dividing.
                            If dr("Rasio Bulan Berjalan") = 0 Then dr(CallerVerifier.GetString2(-1144842277)) = 1 Else dr(CallerVerifier.GetString2(-1144842277)) = dr("Rasio Bulan Sebelum") / dr("Rasio Bulan Berjalan") - 1
                            Lanjutkan = True
                            ' A row is dropped when its box is unchecked and the matching ratio is
                            ' zero. With both boxes checked, every employee row is kept.
                            If Not ExcludeZeroValueCheck.Checked = True And dr("Rasio Bulan Sebelum") = 0 Then Lanjutkan = False
                            If Not ExcludeZeroCountCheck.Checked = True And dr("Rasio Bulan Berjalan") = 0 Then Lanjutkan = False
                            'Menambahkan rows
                            If Lanjutkan = True Then Tbl.Rows.Add(dr)

                        End While
                    End If
                Finally
                    ' Closing happens in Finally, so the main reader is released even when a
                    ' nested query throws.
                    rsT.Close()
                End Try
            Else
                ' OleDb counterpart of the block above. It has the same row building, ratio rules,
                ' totals and filtering.
                Dim rsT As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSQL, True)
                Try
                    Dim rsTX As OleDbDataReader
                    Dim Rt, rt2, rtio As Decimal
                    Dim Lanjutkan As Boolean
                    If rsT.HasRows Then
                        Application.DoEvents()
                        Dim idx As Integer = 0
                        While rsT.Read()
                            dr = Tbl.NewRow
                            idx = idx + 1
                            ProgressBar.PerformStep()
                            dr("Urut") = idx
                            dr("Karyawan") = rsT("Urut")
                            dr(CallerVerifier.GetString2(-1144246835)) = rsT("NIK")
                            dr(CallerVerifier.GetString2(-1144246832)) = rsT("Nama")
                            dr("Departemen") = rsT(CallerVerifier.GetString2(-1144122413))
                            dr(CallerVerifier.GetString2(-1144231946)) = rsT("Mandor")
                            dr("Punishment") = rsT("Bagian")
                            dr("Kelompok") = rsT("Gologan")
                            cVar.Clear()
                            cVar.Add(FirstFilterList.EditValue)
                            'Sumber Rasio Bulan Sebelum
                            sSQL = CallerVerifier.GetString2(-1144789770) & rsT("Urut") & CallerVerifier.GetString2(-1144789616) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(cVar)) &
                                CallerVerifier.GetString2(-1144790676) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                                CallerVerifier.GetString2(-1144153456)

                            rsTX = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSQL, True)
                            If rsTX.HasRows Then
                                rsTX.Read()
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiDibayar")) Then
                                    Rt = CDec(rsTX("GajiDibayar"))
                                Else
                                    Rt = 0
                                End If
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiPokokBln")) Then
                                    rt2 = CDec(rsTX("GajiPokokBln"))
                                Else
                                    rt2 = 0
                                End If
                                If Rt <> 0 Then
                                    rtio = Math.Round(rt2 / Rt, 4)
                                Else
                                    rtio = 0
                                End If
                                dr("Rasio Bulan Sebelum") = rtio
                                total = total + rt2
                                totals = totals + Rt
                            End If
                            rsTX.Close()

                            'Sumber Rasio Bulan Berjalan
                            cVar.Clear()
                            cVar.Add(SecondFilterList.EditValue)
                            sSQL = CallerVerifier.GetString2(-1144789671) & rsT("Urut") & CallerVerifier.GetString2(-1144789012) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(cVar)) &
                                CallerVerifier.GetString2(-1144790196) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                                CallerVerifier.GetString2(-1144153456)

                            rsTX = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sSQL, True)
                            If rsTX.HasRows Then
                                rsTX.Read()
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiDibayar")) Then
                                    Rt = CDec(rsTX("GajiDibayar"))
                                Else
                                    Rt = 0
                                End If
                                If Not AppHelper.IsNullOrEmptyValue(rsTX("GajiPokokBln")) Then
                                    rt2 = CDec(rsTX("GajiPokokBln"))
                                Else
                                    rt2 = 0
                                End If
                                If Rt <> 0 Then
                                    rtio = Math.Round(rt2 / Rt, 4)
                                Else
                                    rtio = 0
                                End If
                                dr("Rasio Bulan Berjalan") = rtio
                                totals1 = totals1 + rt2
                                totalHari = totalHari + Rt
                            End If
                            rsTX.Close()

                            If dr("Rasio Bulan Berjalan") = 0 Then dr(CallerVerifier.GetString2(-1144842277)) = 1 Else dr(CallerVerifier.GetString2(-1144842277)) = dr("Rasio Bulan Sebelum") / dr("Rasio Bulan Berjalan") - 1
                            Lanjutkan = True
                            If Not ExcludeZeroValueCheck.Checked = True And dr("Rasio Bulan Sebelum") = 0 Then Lanjutkan = False
                            If Not ExcludeZeroCountCheck.Checked = True And dr("Rasio Bulan Berjalan") = 0 Then Lanjutkan = False
                            'Menambahkan rows
                            If Lanjutkan = True Then Tbl.Rows.Add(dr)

                        End While
                    End If
                Finally
                    rsT.Close()
                End Try
            End If

            ' The pooled ratio divides summed amounts instead of averaging the row ratios. For
            ' example, rows 100/50 and 100/150 have row ratios 2 and 0.6667, but pooled give
            ' 200/200 = 1.
            If totals <> 0 Then
                gTotHr1 = total / totals
            Else
                gTotHr1 = 0
            End If

            If totalHari <> 0 Then
                gTotHr2 = totals1 / totalHari
            Else
                gTotHr2 = 0
            End If

            ' The overall change is gTotHr1/gTotHr2 − 1. Unlike the row-level rule, a zero
            ' denominator here gives 0, not 1.
            If gTotHr2 <> 0 Then
                gRatio = (gTotHr1 / gTotHr2) - 1
            Else
                gRatio = 0
            End If

            Dim dv As DataView
            dv = Tbl.DefaultView
            ' The sort is the column named in SortFieldCombo plus a direction suffix chosen by
            ' SortDescendingCheck. An unknown column name makes the DataView throw, which the
            ' Catch reports.
            dv.Sort = SortFieldCombo.EditValue & IIf(SortDescendingCheck.Checked, CallerVerifier.GetString2(-1144789034), CallerVerifier.GetString2(-1144789086))

            Dim tbl2 As DataTable
            ' ToTable materialises the rows in view order, so the returned table is already sorted
            ' for the report and grid.
            tbl2 = dv.ToTable().Copy()
            Return tbl2
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The button is disabled while it works and re-enabled in Finally, which also runs on the
    ''' early Exit Sub.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            PreviewButton.Enabled = False
            ' Reads a property by name from BrowseButton.Tag. When that reads 0 while TabIndex
            ' marks a preset filter, the user is told no filter is set and the report stops.
            If CallByName(BrowseButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And BrowseButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Belum ada filter yang diset pada salah satu kolom untuk melanjutkan proses ini."), TranslationModule.Translate("Salah Akses"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The totals are cleared first so a failed GetSegment cannot pass the previous run's
            ' values into the parameters.
            gTotHr1 = 0
            gTotHr2 = 0
            gRatio = 0

            Dim rptLayout As XtraReport
            Dim rpt As ListingReport11
            Dim ds As DataSet
            Dim tbl As DataTable = GetSegment()

            ds = New DataSet
            ' The table is copied into a new DataSet and keeps its name "Bantuan", which is then
            ' used as DataMember.
            ds.Tables.Add(tbl.Copy)

            ' The wait form appears only after the data is built, and is closed in Finally after
            ' the preview opens.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Under this condition the layout file in SearchTextEdit is loaded instead of
            ' ListingReport11. If LoadReportLayout returns Nothing, no preview is shown.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "1" Then
                rptLayout = GridHelper.LoadReportLayout(SearchTextEdit.Text, False)
                If Not rptLayout Is Nothing Then
                    ' The start and end dates go into the parameters PrmNamaPeriode and GajiPokok.
                    ' The next three receive gTotHr2, gTotHr1 and gRatio, which GetSegment has
                    ' just written.
                    rptLayout.Parameters("PrmNamaPeriode").Value = StartDateEdit.EditValue
                    rptLayout.Parameters("GajiPokok").Value = EndDateEdit.EditValue
                    rptLayout.Parameters(CallerVerifier.GetString2(-1144789057)).Value = gTotHr2
                    rptLayout.Parameters(CallerVerifier.GetString2(-1144789112)).Value = gTotHr1
                    rptLayout.Parameters(CallerVerifier.GetString2(-1144789089)).Value = gRatio

                    rptLayout.DataSource = ds
                    rptLayout.DataMember = ds.Tables(0).TableName

                    TranslationModule.TranslateReport(rptLayout)
                    rptLayout.ShowPreview()
                End If
            Else
                rpt = New ListingReport11
                rpt.Parameters("PrmNamaPeriode").Value = StartDateEdit.EditValue
                rpt.Parameters("GajiPokok").Value = EndDateEdit.EditValue
                rpt.Parameters(CallerVerifier.GetString2(-1144789057)).Value = gTotHr2
                rpt.Parameters(CallerVerifier.GetString2(-1144789112)).Value = gTotHr1
                rpt.Parameters(CallerVerifier.GetString2(-1144789089)).Value = gRatio

                rpt.DataSource = ds
                rpt.DataMember = ds.Tables(0).TableName

                TranslationModule.TranslateReport(rpt)
                rpt.ShowPreview()
            End If
        Catch exp As Exception
            XtraMessageBox.Show(exp.Message.ToString)
            SplashScreenManager.CloseForm(False)
        Finally
            PreviewButton.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same table as the preview and opens it in a GridForm8 window owned by this form,
    ''' with the cursor set to wait until done.
    ''' </summary>
    Private Sub ViewerButton_Click(sender As Object, e As EventArgs) Handles ViewerButton.Click

        Try
            Cursor = Cursors.WaitCursor
            If CallByName(BrowseButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And BrowseButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Belum ada filter yang diset pada salah satu kolom untuk melanjutkan proses ini."), TranslationModule.Translate("Salah Akses"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim tbl As DataTable = GetSegment()
            Dim tglfld As New List(Of String)
            Dim sumfld As New List(Of String)
            Dim groupfld As New List(Of String)
            ' The date, sum and group column name lists are passed to GridForm8 along with the
            ' table.
            tglfld.Add(CallerVerifier.GetString2(-1144512472))
            sumfld.Add("Urut")
            groupfld.Add("Total Hari")
            groupfld.Add("Rasio Hari")
            ' If a "ReportRekap" window this form owns is already open, ActivateOwnedForm brings
            ' it forward and no new one is created. The new table is then not shown.
            If Not FormLauncher.ActivateOwnedForm(Me, "ReportRekap") Then
                Dim frm As New GridForm8(String.Empty, TranslationModule.Translate("Rekapitulasi"), 1024, 728,
                                  String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, tglfld, sumfld, groupfld, Nothing, tbl)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch exp As Exception
            XtraMessageBox.Show(exp.Message.ToString)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Restores the date defaults, re-applies the initial selections of both lists from their own
    ''' queries, and re-checks ExcludeZeroCountCheck. Errors are swallowed silently.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        Try
            SetDefaultStartDate()
            SetDefaultEndDate()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144789208)
            FirstFilterList.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            FirstFilterList.RefreshEditValue()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144146017)
            SecondFilterList.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            SecondFilterList.RefreshEditValue()
            ExcludeZeroCountCheck.Checked = True
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The label count is the number of comma-separated items. For example, "A, B, C" gives 3, and
    ''' an empty value gives 0 rather than the 1 that Split would return.
    ''' </summary>
    Private Sub FirstFilterList_EditValueChanged(sender As Object, e As EventArgs) Handles FirstFilterList.EditValueChanged
        Try
            Dim iVal As Short = If(FirstFilterList.EditValue = String.Empty, 0, FirstFilterList.EditValue.ToString.Split(New Char() {","c}).Length)
            FirstFilterCountLabel.Text = String.Format("{0} ({1})", TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), iVal)
        Catch

        End Try
    End Sub

    Private Sub SecondFilterList_EditValueChanged(sender As Object, e As EventArgs) Handles SecondFilterList.EditValueChanged
        Try
            Dim iVal As Short = If(SecondFilterList.EditValue = String.Empty, 0, SecondFilterList.EditValue.ToString.Split(New Char() {","c}).Length)
            SecondFilterCountLabel.Text = String.Format("{0} ({1})", TranslationModule.Translate("Departement"), iVal)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the filter picker modally and hands it BrowseButton. GetSegment, PreviewButton and
    ''' ViewerButton later read that button's Text, Tag and TabIndex.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Dim frm As PageSelectorForm = New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, BrowseButton, TranslationModule.Translate("Filter"))
        Me.AddOwnedForm(frm)
        frm.ShowDialog()
    End Sub

    Private Sub SearchPickerButton_Click(sender As Object, e As EventArgs) Handles SearchPickerButton.Click
        ' The chosen file path is stored in SearchTextEdit, which PreviewButton passes to
        ' GridHelper.LoadReportLayout.
        SearchTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), SearchTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Only updates the checkbox caption. The sort direction is read from Checked when GetSegment
    ''' runs.
    ''' </summary>
    Private Sub SortDescendingCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SortDescendingCheck.CheckedChanged
        AppHelper.UpdateCheckLabel(SortDescendingCheck)
    End Sub

End Class
