' Builds a two-period comparison report for the rows that a RAPOR_ARA query returns. On load the
' form seeds its date edits from editors passed to the constructor or from the earliest and latest
' values of three date lookups. It then splits them into a first range and a second range that
' starts one day later. pluRaporPARAM_ fetches the filtered, sorted base rows and runs one query
' per row for each range to fill SATIS, IADE and net columns. It also appends a settings table,
' and BtnPreview_Click hands the result to a report while BtnView_Click hands it to a grid form.
' The Yukleniyor flag and BtnCancel's visibility coordinate that long per-row loop with the UI.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DateRangeReportForm6

#Region "Paremetreler"

    ''' <summary>
    ''' Filter text from the constructor. When it is not empty it becomes BtnOpenFilter.Tag and is
    ''' used as the WHERE condition in filtre_; otherwise the filter button starts in its unfiltered
    ''' state.
    ''' </summary>
    Private Tarih_ As String

    ''' <summary>
    ''' Optional editors from the caller. When given, their values replace the database lookups for
    ''' the earliest and latest dates on load.
    ''' </summary>
    Private Tarih1 As DevExpress.XtraEditors.DateEdit
    Private Tarih2 As DevExpress.XtraEditors.DateEdit

    Private Sayac As Integer
    Private Liste As New List(Of String)

    ''' <summary>
    ''' Re-entrancy guard for pluRaporPARAM_. It is set while the per-row loop runs, where DoEvents
    ''' lets other clicks through, and cleared in its Finally. A second Preview or View click during
    ''' a run therefore gets Nothing and does nothing.
    ''' </summary>
    Private Yukleniyor As Boolean

    ''' <summary>
    ''' All arguments are optional. With none, both dates come from the database and no filter is
    ''' demanded before a run.
    ''' </summary>
    Public Sub New(Optional ByVal FiltreRaporIcin_ As String = "", Optional ByVal tarih1_ As DevExpress.XtraEditors.DateEdit = Nothing, Optional ByVal tarih2_ As DevExpress.XtraEditors.DateEdit = Nothing)

        InitializeComponent()

        Tarih_ = FiltreRaporIcin_
        Tarih1 = tarih1_
        Tarih2 = tarih2_

    End Sub

#End Region

#Region "Olaylar"

    ''' <summary>
    ''' Sets DateEndThree to the largest non-null result of the three scalar lookups, starting from
    ''' a floor value. If every lookup returns DBNull the floor stays and the AliceBlue back colour
    ''' marks that no date was found; otherwise the colour is Azure. Any exception is shown as a
    ''' timed alert.
    ''' </summary>
    Public Sub SetMaxDate()

        Try

            Dim TarihSon As Object
            TarihSon = CDate("01.01.1900")

            ' The field name goes into the shared DataAccess.ControlTypeName before each query, so
            ' that property is left holding the last name used.
            DataAccess.ControlTypeName = "tarih"
            Dim alanSon As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If alanSon IsNot System.DBNull.Value Then
                If alanSon > TarihSon Then TarihSon = alanSon
            End If

            DataAccess.ControlTypeName = "tarih1"
            alanSon = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If alanSon IsNot System.DBNull.Value Then
                If alanSon > TarihSon Then TarihSon = alanSon
            End If

            DataAccess.ControlTypeName = "vadetarih"
            alanSon = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If alanSon IsNot System.DBNull.Value Then
                If alanSon > TarihSon Then TarihSon = alanSon
            End If

            If TarihSon = CDate("01.01.1900") Then
                DateEndThree.BackColor = Drawing.Color.AliceBlue
            Else
                DateEndThree.BackColor = Drawing.Color.Azure
            End If

            DateEndThree.EditValue = TarihSon

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of SetMaxDate: it keeps the smallest non-null result, starting from a ceiling value,
    ''' and writes it to DateEndOne. The colour test against the ceiling tells whether any lookup
    ''' returned a date.
    ''' </summary>
    Public Sub SetMinDate()

        Try

            Dim TarihSon As Object
            TarihSon = CDate("31.12.9999")

            DataAccess.ControlTypeName = "tarih"
            Dim alanSon As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If alanSon IsNot System.DBNull.Value Then
                If alanSon < TarihSon Then TarihSon = alanSon
            End If

            DataAccess.ControlTypeName = "tarih1"
            alanSon = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If alanSon IsNot System.DBNull.Value Then
                If alanSon < TarihSon Then TarihSon = alanSon
            End If

            DataAccess.ControlTypeName = "vadetarih"
            alanSon = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If alanSon IsNot System.DBNull.Value Then
                If alanSon < TarihSon Then TarihSon = alanSon
            End If

            If TarihSon = CDate("31.12.9999") Then

                DateEndOne.BackColor = Drawing.Color.AliceBlue

            Else

                DateEndOne.BackColor = Drawing.Color.Azure

            End If

            DateEndOne.EditValue = TarihSon

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

    ''' <summary>
    ''' Splits the seeded dates into two ranges. Both first-range edits take DateEndOne's value,
    ''' then DateEndOne moves to the following day. For an earliest date D and latest date L, the
    ''' first range becomes D to D and the second D+1 to L. Errors are ignored.
    ''' </summary>
    Private Sub cbxTarihYil3R_()

        Try

            DateStartOne.DateTime = DateEndOne.DateTime
            DateStartThree.DateTime = DateEndOne.DateTime
            DateEndOne.DateTime = DateStartThree.DateTime.Date.AddDays(1)

        Catch

        End Try

    End Sub

    Private Sub RaporFiltre_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' Close does not end this handler, so the remaining setup still runs after the
            ' message.
            If Not MainMenuHelper.IsFeatureAllowed(130, "Rapor") Then

                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bu Rapora Erişim Yetkiniz Yok...") & 130 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()

            End If

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "QQ" Then
                XtraMessageBox.Show(TranslationModule.Translate("Yetkiniz Yok"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Each side is decided on its own, so one date may come from the caller and the other
            ' from the database lookup.
            If Tarih1 IsNot Nothing Then
                DateEndOne.EditValue = Tarih1.EditValue
            Else
                SetMinDate()
            End If

            If Tarih2 IsNot Nothing Then
                DateEndThree.EditValue = Tarih2.EditValue
            Else
                SetMaxDate()
            End If

            ' Must follow both seeding steps, because it reads DateEndOne and then moves it
            ' forward a day.
            cbxTarihYil3R_()

            ' Through deger, the first sort key defaults to ALAN1. The other two stay empty, so
            ' siralama_ builds a single ORDER BY key.
            CmbFilterOne.EditValue = TranslationModule.Translate("BU GECE")
            CmbFilterTwo.EditValue = String.Empty
            CmbFilterThree.EditValue = String.Empty

            ' TabIndex doubles as a flag read by filtre_ and pluRaporPARAM_. A value of 1 means
            ' Tag holds a WHERE condition that must not be empty; 0 means no filter.
            If Tarih_.Length > 0 Then

                BtnOpenFilter.Text = TranslationModule.Translate("Ürün Tarihi") & ":("

                BtnOpenFilter.Tag = Tarih_
                BtnOpenFilter.TabIndex = 1

            Else

                DataAccess.ControlTypeName = "TARIH1"
                ' The integer from the TARIH1 scalar lookup is shown in parentheses; for example,
                ' a result of 42 appends "(42)" to the translated caption.
                BtnOpenFilter.Text = String.Format("{0} ({1})", TranslationModule.Translate("Ürün Tarihi"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))

                BtnOpenFilter.Tag = String.Empty
                BtnOpenFilter.TabIndex = 0

            End If

            ' Under this condition the user picks a .repx layout, defaulting to Rapor.repx
            ' combined with the user name. Otherwise the path group is hidden and BtnPreview_Click
            ' uses DateRangeReport, which tests the same condition.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "QQ" Then
                TxtCriteria.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Rapor.repx")
            Else
                GroupCriteria.Visible = False
            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Translation runs in Finally, so the form is translated even when setup fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click

        Try

            Dim Rapor1 As XtraReport
            Dim TarihRaporu As DateRangeReport
            Dim ds_10 As New DataSet

            ds_10 = pluRaporPARAM_()

            ' Nothing means the load warned, failed, stopped on a missing filter or was already
            ' running (Yukleniyor), and no report is shown.
            If ds_10 Is Nothing Then Return

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "QQ" Then

                Rapor1 = GridHelper.LoadReportLayout(TxtCriteria.Text, False)

                If Rapor1 IsNot Nothing Then

                    ' Tarih1 and Tarih2 receive the second range (DateEndOne to DateEndThree), and
                    ' Tarih3 and Tarih4 receive the first range (DateStartOne to DateStartThree).
                    Rapor1.Parameters("Tarih1").Value = DateEndOne.EditValue
                    Rapor1.Parameters("Tarih2").Value = DateEndThree.EditValue

                    Rapor1.Parameters("Tarih3").Value = DateStartOne.EditValue
                    Rapor1.Parameters("Tarih4").Value = DateStartThree.EditValue
                    Rapor1.DataSource = ds_10
                    ' Tables(0) is the copied base table, still named ds2 from FillDataTable, so
                    ' the report binds to the per-row totals rather than to the settings table.
                    Rapor1.DataMember = ds_10.Tables(0).TableName

                    TranslationModule.TranslateReport(Rapor1)
                    Rapor1.ShowPreview()

                End If

            Else

                ' Same parameter mapping as the layout branch, applied to the built-in report.
                TarihRaporu = New DateRangeReport

                TarihRaporu.Parameters("Tarih1").Value = DateEndOne.EditValue
                TarihRaporu.Parameters("Tarih2").Value = DateEndThree.EditValue

                TarihRaporu.Parameters("Tarih3").Value = DateStartOne.EditValue
                TarihRaporu.Parameters("Tarih4").Value = DateStartThree.EditValue
                TarihRaporu.DataSource = ds_10
                TarihRaporu.DataMember = ds_10.Tables(0).TableName

                TranslationModule.TranslateReport(TarihRaporu)
                TarihRaporu.ShowPreview()

            End If

        Catch ex As Exception

            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ' ürün dahil rapor
    Private Function pluRaporPARAM_() As DataSet

        ' Returns the base rows with computed per-range columns (table ds2) plus a settings table
        ' (ds20). It returns Nothing when already running, when a required filter is empty, when
        ' the base query gives Nothing, or on any error, including the OperationCanceledException
        ' that siralama_ throws.
        Dim satir As DataRow
        Dim temp_score As DataTable
        Dim sqlOkuyucu1 As SqlDataReader
        Dim oleOkuyucu1 As OleDbDataReader
        Dim sqlOkuyucu2 As SqlDataReader
        Dim oleOkuyucu2 As OleDbDataReader
        Dim sorgu As String

        If Yukleniyor Then Return Nothing
        Yukleniyor = True

        Try

            ' Tag is read late-bound. A filter is demanded only when TabIndex is 1, and this
            ' Return still passes through Finally, so Yukleniyor is reset.
            If BtnOpenFilter.Tag.Length = 0 And BtnOpenFilter.TabIndex = 1 Then

                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Ürün Tarihini Seçiniz"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return Nothing

            End If

            Dim _yeni_ds As New DataSet

            temp_score = New DataTable

            ' filtre_ calls siralama_, whose OperationCanceledException on a bad sort order lands
            ' in the bare Catch below and returns Nothing.
            temp_score = DataAccess2.FillDataTable(filtre_(), "ds2")

            If temp_score Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Rapor İçin Tablo Birleşim Dökümanı Yapılmadı. Lütfen Daha Sonra Tekrar Deneyiniz"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return Nothing
            End If

            ' The six result columns are added before the loop so every row can be written. Rows
            ' whose queries fail or are skipped by a cancel keep whatever value AddDecimalColumn
            ' gives them.
            DataAccess.AddDecimalColumn(temp_score, "1AFS_TOPLAMTUTAR", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(temp_score, "1AFV_TOPLAMTUTAR", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(temp_score, "1AFS_KUR", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(temp_score, "1AFV_KUR", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(temp_score, "2AFS_TOPLAMTUTAR", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(temp_score, "2AFV_TOPLAMTUTAR", True, String.Empty, Decimal.Zero, -1)

            ' BtnCancel's visibility is the run's live flag: BtnCancel_Click hides it, and the
            ' loop checks it on each row.
            BtnCancel.Visible = True
            Me.Refresh()

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ' The bar moves one step per row, so for 250 rows the bar and LblProgress run from 1 /
            ' 250 to 250 / 250.
            ProgressBar.Properties.Maximum = temp_score.Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            For Each satir In temp_score.Rows

                ' DoEvents lets the Cancel click and repaints through during the loop, while
                ' Yukleniyor stops other buttons from starting a second run.
                Application.DoEvents()

                If Not BtnCancel.Visible Then
                    ' A cancel still falls through to building and returning the DataSet, so the
                    ' caller gets the rows processed so far.
                    Exit For
                End If

                ProgressBar.PerformStep()
                ProgressBar.Update()

                ' First range: DateStartOne to DateStartThree. The dates are formatted as
                ' dd.MM.yyyy, quoted by FormatQuotedDate, and passed with the row ID to
                ' BuildQueryText.
                sorgu = ExportHelper.BuildQueryText(CInt(satir("ID")), AppHelper.FormatQuotedDate(Format(DateStartOne.DateTime.Date, "dd.MM.yyyy")), AppHelper.FormatQuotedDate(Format(DateStartThree.DateTime.Date, "dd.MM.yyyy")))

                Try

                    ' IsDirty chooses between the SqlClient and OleDb paths. Both read only the
                    ' first result row and its SATIS and IADE columns.
                    If DataAccess.IsDirty Then

                        sqlOkuyucu1 = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sorgu, True)

                        If sqlOkuyucu1.HasRows Then
                            sqlOkuyucu1.Read()
                            satir.BeginEdit()
                            satir("1AFS_TOPLAMTUTAR") = sqlOkuyucu1("SATIS")
                            satir("1AFV_TOPLAMTUTAR") = sqlOkuyucu1("IADE")
                            ' Net is SATIS minus IADE, so 500 and 120 give 380. The subtraction is
                            ' late-bound on Object values.
                            satir("1AFS_KUR") = satir("1AFS_TOPLAMTUTAR") - satir("1AFV_TOPLAMTUTAR")
                            satir.EndEdit()
                        End If

                    Else

                        oleOkuyucu1 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sorgu, True)

                        If oleOkuyucu1.HasRows Then
                            oleOkuyucu1.Read()
                            satir.BeginEdit()
                            satir("1AFS_TOPLAMTUTAR") = oleOkuyucu1("SATIS")
                            satir("1AFV_TOPLAMTUTAR") = oleOkuyucu1("IADE")
                            satir("1AFS_KUR") = satir("1AFS_TOPLAMTUTAR") - satir("1AFV_TOPLAMTUTAR")
                            satir.EndEdit()
                        End If

                    End If

                Catch

                Finally

                    ' Errors for one row are swallowed so the loop moves on to the next row, and
                    ' the readers are closed here whether the row succeeded or not.
                    If sqlOkuyucu1 IsNot Nothing Then sqlOkuyucu1.Close()
                    If oleOkuyucu1 IsNot Nothing Then oleOkuyucu1.Close()

                End Try

                ' Second range: DateEndOne to DateEndThree. Its SATIS goes to 1AFV_KUR, its IADE
                ' to 2AFS_TOPLAMTUTAR, and their difference to 2AFV_TOPLAMTUTAR.
                sorgu = ExportHelper.BuildQueryText(CInt(satir("ID")), AppHelper.FormatQuotedDate(Format(DateEndOne.DateTime.Date, "dd.MM.yyyy")), AppHelper.FormatQuotedDate(Format(DateEndThree.DateTime.Date, "dd.MM.yyyy")))

                Try

                    If DataAccess.IsDirty Then

                        sqlOkuyucu2 = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sorgu, True)

                        If sqlOkuyucu2.HasRows Then
                            sqlOkuyucu2.Read()
                            satir.BeginEdit()
                            satir("1AFV_KUR") = sqlOkuyucu2("SATIS")
                            satir("2AFS_TOPLAMTUTAR") = sqlOkuyucu2("IADE")
                            satir("2AFV_TOPLAMTUTAR") = satir("1AFV_KUR") - satir("2AFS_TOPLAMTUTAR")
                            satir.EndEdit()
                        End If

                    Else

                        oleOkuyucu2 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sorgu, True)

                        If oleOkuyucu2.HasRows Then
                            oleOkuyucu2.Read()
                            satir.BeginEdit()
                            satir("1AFV_KUR") = oleOkuyucu2("SATIS")
                            satir("2AFS_TOPLAMTUTAR") = oleOkuyucu2("IADE")
                            satir("2AFV_TOPLAMTUTAR") = satir("1AFV_KUR") - satir("2AFS_TOPLAMTUTAR")
                            satir.EndEdit()
                        End If

                    End If

                Catch

                Finally

                    If sqlOkuyucu2 IsNot Nothing Then sqlOkuyucu2.Close()
                    If oleOkuyucu2 IsNot Nothing Then oleOkuyucu2.Close()

                End Try

                LblProgress.Text = String.Format("{0} / {1}", ProgressBar.EditValue, ProgressBar.Properties.Maximum)

            Next

            ' Copies are added because a DataTable can belong to only one DataSet. The copy keeps
            ' the name ds2, which BtnView_Click looks up.
            _yeni_ds.Tables.Add(temp_score.Copy)
            _yeni_ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "ds20").Copy)

            ' Hidden again so the next run starts with the flag cleared.
            BtnCancel.Visible = False
            Me.Refresh()

            Return _yeni_ds

        Catch

            Return Nothing

        Finally

            ' Cleared on every exit path, including the early Return Nothing cases.
            Yukleniyor = False

        End Try

    End Function

    ''' <summary>
    ''' Opens the base table in a GridForm8 owned by this form, unless ActivateOwnedForm returns
    ''' True. Errors are ignored, and Finally restores the cursor even after the early Exit Sub.
    ''' </summary>
    Private Sub BtnView_Click(sender As System.Object, e As System.EventArgs) Handles BtnView.Click

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim ds_10 As New DataSet

            ds_10 = pluRaporPARAM_()

            If ds_10 Is Nothing Then

                Exit Sub

            End If

            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then

                Dim objTDrill As New GridForm8(String.Empty, TranslationModule.Translate("Ürün Tarihi Bilgisi"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, ds_10.Tables("ds2"))
                Me.AddOwnedForm(objTDrill)
                objTDrill.Show()

            End If

        Catch

        Finally

            Me.Cursor = Cursors.Arrow

        End Try

    End Sub

    ''' <summary>
    ''' Builds the base query on RAPOR_ARA in the database named by MainMenuHelper.EditionName.
    ''' TabIndex 0 gives WHERE 1=1; otherwise Tag is inserted in parentheses, and siralama_ appends
    ''' the ORDER BY. For example, Tag "X = 1" with the default sort ends in "WHERE (X = 1) ORDER BY
    ''' ALAN1 ASC".
    ''' </summary>
    Private Function filtre_() As String

        Return "SELECT * FROM " & MainMenuHelper.EditionName & ".dbo.RAPOR_ARA" & IIf(BtnOpenFilter.TabIndex = 0, " WHERE 1=1", " WHERE (" & BtnOpenFilter.Tag & ")") & siralama_()

    End Function

    ''' <summary>
    ''' Turns the three sort combos and their DESC checkboxes into an ORDER BY clause, or an empty
    ''' string when the first combo maps to nothing.
    ''' </summary>
    Private Function siralama_() As String

        Try

            Dim ikinci As String, ucuncu As String, sonuc As String
            Dim birinci As String = String.Empty
            ikinci = String.Empty
            ucuncu = String.Empty

            birinci = deger(CmbFilterOne)
            ikinci = deger(CmbFilterTwo)
            ucuncu = deger(CmbFilterThree)

            ' Sort fields must be filled in order: a second needs a first, and a third needs a
            ' second. On a violation the message shows and the run is cancelled.
            If (ikinci.Length > 0 Or ucuncu.Length > 0) And birinci.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen En Az 1 Adet Kontrol Ediciyi Seçmelisiniz."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If ucuncu.Length > 0 And ikinci.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen En Az 1 Adet Kontrol Ediciyi Seçmelisiniz."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            ' With ALAN4 first and DESC checked, then ALAN12 with its box unchecked, the result is
            ' " ORDER BY ALAN4 DESC, ALAN12 ASC".
            If birinci.Length > 0 Then
                sonuc = " ORDER BY " & birinci & IIf(ChkFilterOne.Checked, " DESC", " ASC")
            Else
                Return String.Empty
            End If

            If ikinci.Length > 0 Then sonuc += ", " & ikinci & IIf(ChkFilterTwo.Checked, " DESC", " ASC")
            If ucuncu.Length > 0 Then sonuc += ", " & ucuncu & IIf(ChkFilterThree.Checked, " DESC", " ASC")

            Return sonuc

        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException

            ' Other errors give no sort rather than failing the query. The cancel exception passes
            ' this filter and propagates up to pluRaporPARAM_.
            Return String.Empty

        End Try

    End Function

    ''' <summary>
    ''' Maps a combo's caption to a column name by comparing its EditValue with each translated
    ''' caption. Anything unmatched, including the empty default, gives an empty string. Only the
    ''' GELECEK HAFTA column carries the EditionName suffix.
    ''' </summary>
    Private Function deger(ByVal gelen As ComboBoxEdit) As String

        Select Case gelen.EditValue
            Case TranslationModule.Translate("BU GECE")
                Return "ALAN1"
            Case TranslationModule.Translate("BU HAFTA")
                Return "ALAN2"
            Case TranslationModule.Translate("GELECEK HAFTA")
                Return "ALAN3_" & MainMenuHelper.EditionName
            Case TranslationModule.Translate("BU AY")
                Return "ALAN4"
            Case TranslationModule.Translate("GECEN AY")
                Return "ALAN5"
            Case TranslationModule.Translate("SON 15 GÜN")
                Return "ALAN6"
            Case TranslationModule.Translate("SON 30 GÜN")
                Return "ALAN7"
            Case TranslationModule.Translate("SON 2 AY")
                Return "ALAN8"
            Case TranslationModule.Translate("SON 3 AY")
                Return "ALAN9"
            Case TranslationModule.Translate("6 AY")
                Return "ALAN10"
            Case TranslationModule.Translate("BU YIL")
                Return "ALAN11"
            Case TranslationModule.Translate("DÜN")
                Return "ALAN12"
            Case TranslationModule.Translate("BU GÜN")
                Return "ALAN13"
            Case TranslationModule.Translate("YARIN")
                Return "ALAN14"
            Case TranslationModule.Translate("SİPARİŞ TARİHİ")
                Return "ALAN15"
            Case TranslationModule.Translate("SEÇENEÖ BAĞLI")
                Return "ALAN16"
            Case TranslationModule.Translate("VADE TARİHİ")
                Return "ALAN17"
            Case Else
                Return String.Empty
        End Select

    End Function

    Private Sub ChkFilterOne_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ChkFilterOne.EditValueChanged
        AppHelper.UpdateCheckLabel(ChkFilterOne)
    End Sub

    Private Sub ChkFilterTwo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ChkFilterTwo.EditValueChanged
        AppHelper.UpdateCheckLabel(ChkFilterTwo)
    End Sub

    Private Sub ChkFilterThree_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ChkFilterThree.EditValueChanged
        AppHelper.UpdateCheckLabel(ChkFilterThree)
    End Sub

    ''' <summary>
    ''' Discards any caller-supplied dates and re-seeds both ranges from the database, in the same
    ''' order as the load.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefresh.Click
        SetMinDate()
        SetMaxDate()
        cbxTarihYil3R_()
    End Sub

    ''' <summary>
    ''' BtnOpenFilter itself is handed to PageSelectorForm. The dialog is modal and is disposed
    ''' after it closes.
    ''' </summary>
    Private Sub BtnOpenFilter_Click(sender As System.Object, e As System.EventArgs) Handles BtnOpenFilter.Click
        Dim sayfa As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, BtnOpenFilter, TranslationModule.Translate("Ürün Tarihi"))
        Me.AddOwnedForm(sayfa)
        sayfa.ShowDialog()
        sayfa.Dispose()
    End Sub

    Private Sub BtnBrowseCriteria_Click(sender As System.Object, e As System.EventArgs) Handles BtnBrowseCriteria.Click
        TxtCriteria.Text = AppHelper.BrowseForFilteredFile("Rapor Dosyası (*.repx)|*.repx", TxtCriteria.Text, False, "Rapor Seç", String.Empty)
    End Sub

    ''' <summary>
    ''' Hiding the button is the cancel signal that the loop in pluRaporPARAM_ checks.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        BtnCancel.Visible = False
    End Sub

    ''' <summary>
    ''' With ChkLinkDates on, the second range is kept starting the day after the first ends.
    ''' Assigning DateTime in code does not raise Validated, so the two handlers do not trigger each
    ''' other.
    ''' </summary>
    Private Sub DateStartThree_Validated(sender As System.Object, e As System.EventArgs) Handles DateStartThree.Validated

        If ChkLinkDates.Checked Then

            DateEndOne.DateTime = DateStartThree.DateTime.Date.AddDays(1)

        End If

    End Sub

    ''' <summary>
    ''' Reverse link: the first range's end is set to the day before the second range's start, so a
    ''' start of D+1 gives an end of D.
    ''' </summary>
    Private Sub DateEndOne_Validated(sender As System.Object, e As System.EventArgs) Handles DateEndOne.Validated

        If ChkLinkDates.Checked Then

            DateStartThree.DateTime = DateEndOne.DateTime.Date.AddDays(-1)

        End If

    End Sub

#End Region

End Class
