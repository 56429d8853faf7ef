' Builds a grid of totals per aciklama for the group found through tid, summing
' muhasebeFisKDVSatir lines by borcAlacak 'B' and 'A' into local and Usd amounts and deriving
' total and kargoRs columns from them. The constructor stores tid, and the Load handler runs
' LoadData and then checks two bar items, whose CheckedChanged handlers switch on the find panel
' and the auto filter row. The form is translated last. LoadData fills a keyed table from four
' grouped queries, while LoadSummary builds the same figures with one scalar query per cell. Menu
' and double-click handlers open FormLauncher windows for the focused grid row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportForm

    ''' <summary>
    ''' Read by every query in LoadData and LoadSummary, both as the rowguid match in
    ''' aciklamaGruplari and as aciklamaGrubuId in muhasebeFisKDVSatir; it is set only by the
    ''' constructor.
    ''' </summary>
    Public tid As Integer

    ''' <summary>
    ''' InitializeComponent runs first so the designer-built grid and bar items exist, and tid is
    ''' stored before Load fires because LoadData reads it.
    ''' </summary>
    Public Sub New(ByVal ozelTId As Integer)
        MyBase.New()
        InitializeComponent()
        tid = ozelTId
    End Sub

    ''' <summary>
    ''' Checking the two bar items after LoadData raises their CheckedChanged handlers, which show
    ''' the find panel and the auto filter row. The Finally block translates the form and bar
    ''' captions whether loading succeeded or the catch showed its timed alert.
    ''' </summary>
    Private Sub ReportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' LoadData catches its own exceptions, so the catch below mostly sees failures raised
            ' while the bar items are checked.
            LoadData()

            BarCheckItem1.Checked = True
            AutoFilterItem.Checked = True
            Return
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch on each call. A new DataTable with a composite key is filled
    ''' with zeroed rows from the aciklamalar lists, then four grouped sums are copied into rows
    ''' found by key, and the derived columns are computed last.
    ''' </summary>
    Public Sub LoadData()
        Try

            ' The wait form is closed in the Finally block, so the early Exit Sub paths and caught
            ' exceptions still close it.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim sagListe As List(Of String) = Nothing
            Dim solListe As List(Of String)
            Dim altAciklamalar As List(Of String) = Nothing
            Dim dr As DataRow


            Dim dt As New DataTable
            dt.TableName = "RecoveryControlTableName"

            Dim where As String = String.Empty

            ' Both id columns are integers while ReadStringList returns strings; the DataRow
            ' setter converts each string when a row is filled, and a value that does not convert
            ' throws into the outer catch.
            DataAccess.AddIntColumn(dt, "aciklamaID", -1, False, 0, False)
            DataAccess.AddIntColumn(dt, "aciklamaAdSoyad", -1, False, 0, False)
            DataAccess.AddStringColumn(dt, "aciklama", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "aciklamaDeger", False, 0, String.Empty, String.Empty, -1)

            ' All seven decimal columns start at zero in every row. The first four are filled from
            ' queries, and the last three are derived from them after every query has run.
            DataAccess.AddDecimalColumn(dt, "alacakUsdTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "odemeUsdTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "alacakTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "odemeTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "alacakToplamTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "odemeToplamTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "kargoRs", True, String.Empty, CDec(0), -1)

            ' The key pair lets Rows.Find locate a row by aciklamaId with 0 as the second part in
            ' the single-level layout, or by aciklamaId and hesaplayanId in the two-level layout.
            ' Adding a second row with the same pair throws, and the outer catch shows the
            ' message.
            dt.PrimaryKey = New DataColumn() {dt.Columns("aciklamaID"), dt.Columns("aciklamaAdSoyad")}

            ' A zero count means no aciklamaGruplari row matches tid, so the Else branch at the
            ' end only shows a warning and the grid keeps its earlier source.
            Dim grIdSayisi As Integer = DataAccess2.ExecuteScalarInt("SELECT COUNT(*) FROM aciklamaGruplari WHERE rowguid = '" & tid & "'")
            If grIdSayisi > 0 Then
                Dim AcikGrubuId As Integer = DataAccess2.ExecuteScalarInt("SELECT aciklamaGrubuId FROM aciklamaGruplari WHERE rowguid = '" & tid & "'")
                ' AltAciklamaGrupSayisi sets the layout for the whole method: zero gives one row
                ' per aciklama, and any positive count gives one row per aciklama and sub-list
                ' pair. The query shape for the sums below follows the same switch.
                Dim AltAciklamaGrupSayisi As Integer = DataAccess2.ExecuteScalarInt("SELECT COUNT(*) FROM aciklamaGruplariDetay WHERE aciklamaGrubuId = '" & AcikGrubuId & "'")
                '***************************************
                ' AÇIKLAMA LİSTESİ GETİR
                '***************************************
                where = "SELECT aciklamaId FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AcikGrubuId & "' ORDER BY aciklamaId"
                ' solListe and sagListe2 use the same filter and the same ORDER BY aciklamaId, so
                ' index i in one matches index i in the other. The row-building loops rely on that
                ' alignment.
                solListe = DataAccess2.ReadStringList(where)
                ' An empty list ends the method with a message, and the table built so far is
                ' discarded.
                If solListe.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Hiç açıklama girilmemiş!"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                where = "SELECT aciklama FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AcikGrubuId & "' ORDER BY aciklamaId"
                Dim sagListe2 As List(Of String) = DataAccess2.ReadStringList(where)
                ' sagListe and altAciklamalar are read only when the detail count is positive,
                ' both with one filter and one order, so index s lines them up. When the count is
                ' zero, sagListe stays Nothing.
                If AltAciklamaGrupSayisi > 0 Then
                    where = "SELECT aciklamaId FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AltAciklamaGrupSayisi & "' ORDER BY aciklamaId"
                    sagListe = DataAccess2.ReadStringList(where)
                    If sagListe.Count = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Hiç alt açıklama girilmemiş!"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    where = "SELECT aciklama FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AltAciklamaGrupSayisi & "' ORDER BY aciklamaId"
                    altAciklamalar = DataAccess2.ReadStringList(where)
                End If
                If AltAciklamaGrupSayisi = 0 Then

                    ' Single-level layout gives one row per aciklamaId, so three ids give three
                    ' rows. aciklamaAdSoyad is not set here, so it keeps the default that
                    ' AddIntColumn gave the column.
                    For i As Integer = 0 To solListe.Count - 1
                        dr = dt.NewRow()
                        dr("aciklamaID") = solListe(i)
                        dr("aciklama") = sagListe2(i)

                        dr("odemeTutar") = 0
                        dr("alacakTutar") = 0
                        dr("odemeUsdTutar") = 0
                        dr("alacakUsdTutar") = 0
                        dr("alacakToplamTutar") = 0
                        dr("odemeToplamTutar") = 0
                        dr("kargoRs") = 0
                        dt.Rows.Add(dr)
                    Next
                Else
                    ' The two-level layout is a cross product: every aciklamaId gets one row per
                    ' sub-list entry, so 3 ids and 2 entries give 6 rows keyed (id, entry).
                    ' Amounts start at zero, so a pair with no fiş lines still shows 0.
                    If sagListe IsNot Nothing Then
                        For i As Integer = 0 To solListe.Count - 1
                            For s As Integer = 0 To sagListe.Count - 1
                                dr = dt.NewRow()
                                dr("aciklamaID") = solListe(i)
                                dr("aciklamaAdSoyad") = sagListe(s)
                                dr("aciklama") = sagListe2(i)
                                dr("aciklamaDeger") = altAciklamalar(s)
                                dr("odemeTutar") = 0
                                dr("alacakTutar") = 0
                                dr("odemeUsdTutar") = 0
                                dr("alacakUsdTutar") = 0
                                dr("alacakToplamTutar") = 0
                                dr("odemeToplamTutar") = 0
                                dr("kargoRs") = 0
                                dt.Rows.Add(dr)
                            Next
                        Next
                    End If
                End If
                ' Each grouped query returns one row per aciklamaId with its summed amount. Find
                ' copies that sum into the row keyed (aciklamaId, 0), so a match depends on
                ' aciklamaAdSoyad holding 0 in the rows built above. Sums for ids that are not in
                ' the table are dropped without notice.
                If AltAciklamaGrupSayisi = 0 Then
                    '***************************************
                    ' MUHASEBE FİŞ BORÇ TOPLAMI
                    '***************************************
                    where = "SELECT mfk.aciklamaId, SUM(mfk.mykdvDipToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B' GROUP BY mfk.aciklamaId"
                    ' Lines with borcAlacak 'B' fill the alacak columns and lines with 'A' fill
                    ' the odeme columns, for both the mykdvDipToplami and mykdvDipUsdToplami
                    ' amounts. That makes four passes, one per amount column.
                    Dim dtFis As DataTable = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    ' A Nothing result from FillDataTable skips that pass and leaves the zeros in
                    ' place.
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), 0})
                            If dr IsNot Nothing Then
                                ' Each single-column write is wrapped in its own BeginEdit and
                                ' EndEdit pair.
                                dr.BeginEdit()
                                dr("alacakTutar") = tmp("miktar")
                                dr.EndEdit()
                            End If

                        Next

                    End If

                    '***************************************
                    ' MUHASEBE FİŞ ALACAK TOPLAMI
                    '***************************************
                    where = "SELECT mfk.aciklamaId, SUM(mfk.mykdvDipToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A' GROUP BY mfk.aciklamaId"
                    dtFis = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), 0})
                            If dr IsNot Nothing Then
                                dr.BeginEdit()
                                dr("odemeTutar") = tmp("miktar")
                                dr.EndEdit()
                            End If

                        Next

                    End If

                    '***************************************
                    ' MUHASEBE FİŞ USD BORÇ TOPLAMI
                    '***************************************
                    where = "SELECT mfk.aciklamaId, SUM(mfk.mykdvDipUsdToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B' GROUP BY mfk.aciklamaId"
                    ' The Usd passes repeat the same lookup on mykdvDipUsdToplami, writing
                    ' alacakUsdTutar for 'B' and odemeUsdTutar for 'A'.
                    dtFis = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), 0})
                            If dr IsNot Nothing Then
                                dr.BeginEdit()
                                dr("alacakUsdTutar") = tmp("miktar")
                                dr.EndEdit()
                            End If

                        Next

                    End If
                    '***************************************
                    ' MUHASEBE FİŞ USD ALACAK TOPLAMI
                    '***************************************
                    where = "SELECT mfk.aciklamaId, SUM(mfk.mykdvDipUsdToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A' GROUP BY mfk.aciklamaId"
                    dtFis = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), 0})
                            If dr IsNot Nothing Then
                                dr.BeginEdit()
                                dr("odemeUsdTutar") = tmp("miktar")
                                dr.EndEdit()
                            End If

                        Next

                    End If
                Else
                    '***************************************
                    ' MUHASEBE FİŞ BORÇ TOPLAMI
                    '***************************************
                    where = "SELECT mfk.hesaplayanId, mfk.aciklamaId, SUM(mfk.mykdvDipToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B' GROUP BY mfk.hesaplayanId, mfk.aciklamaId"
                    ' These queries also group by hesaplayanId, and the lookup key takes that
                    ' value from the result in place of 0. Each sum therefore lands in the row
                    ' built from the matching aciklamaId and sagListe entry, and pairs with no
                    ' such row are skipped.
                    Dim dtFis As DataTable = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), tmp("hesaplayanId")})

                            If dr IsNot Nothing Then
                                dr.BeginEdit()
                                dr("alacakTutar") = tmp("miktar")
                                dr.EndEdit()
                            End If
                        Next

                    End If
                    '***************************************
                    ' MUHASEBE FİŞ ALACAK TOPLAMI
                    '***************************************
                    where = "SELECT mfk.hesaplayanId, mfk.aciklamaId, SUM(mfk.mykdvDipToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A' GROUP BY mfk.hesaplayanId, mfk.aciklamaId"
                    dtFis = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), tmp("hesaplayanId")})

                            If dr IsNot Nothing Then
                                dr.BeginEdit()
                                dr("odemeTutar") = tmp("miktar")
                                dr.EndEdit()
                            End If

                        Next

                    End If
                    '***************************************
                    ' MUHASEBE FİŞ USD BORÇ TOPLAMI
                    '***************************************
                    where = "SELECT mfk.hesaplayanId, mfk.aciklamaId, SUM(mfk.mykdvDipUsdToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B' GROUP BY mfk.hesaplayanId, mfk.aciklamaId"
                    dtFis = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), tmp("hesaplayanId")})
                            If dr IsNot Nothing Then
                                dr.BeginEdit()
                                dr("alacakUsdTutar") = tmp("miktar")
                                dr.EndEdit()

                            End If


                        Next

                    End If
                    '***************************************
                    ' MUHASEBE FİŞ USD ALACAK TOPLAMI
                    '***************************************
                    where = "SELECT mfk.hesaplayanId, mfk.aciklamaId, SUM(mfk.mykdvDipUsdToplami) As miktar FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A' GROUP BY mfk.hesaplayanId, mfk.aciklamaId"
                    dtFis = DataAccess2.FillDataTable(where, "MuhasebeFisToplamlari")
                    If dtFis IsNot Nothing Then
                        For Each tmp As DataRow In dtFis.Rows
                            dr = dt.Rows.Find({tmp("aciklamaId"), tmp("hesaplayanId")})

                            If dr IsNot Nothing Then
                                dr.BeginEdit()
                                dr("odemeUsdTutar") = tmp("miktar")
                                dr.EndEdit()
                            End If


                        Next

                    End If
                End If

                ' The derived columns are computed only after all four passes, so they see the
                ' final amounts. For example, alacakTutar 100 and alacakUsdTutar 20 give
                ' alacakToplamTutar 120, odemeTutar 30 and odemeUsdTutar 10 give odemeToplamTutar
                ' 40, and kargoRs is 120 − 40 = 80.
                For Each dr In dt.Rows
                    ' The arithmetic on row values is late bound. If it throws for a row,
                    ' CancelEdit restores that row's values from before BeginEdit and the loop
                    ' moves to the next row.
                    Try
                        dr.BeginEdit()
                        dr("alacakToplamTutar") = dr("alacakUsdTutar") + dr("alacakTutar")
                        dr("odemeToplamTutar") = dr("odemeUsdTutar") + dr("odemeTutar")
                        dr("kargoRs") = dr("alacakToplamTutar") - dr("odemeToplamTutar")
                        dr.EndEdit()
                    Catch
                        dr.CancelEdit()
                    End Try
                Next

                ' A bound DataTable is shown through its DefaultView, so this sort orders the grid
                ' by aciklama text rather than by the id order of the queries.
                Dim sort As DataView = dt.DefaultView
                sort.Sort = "aciklama asc"

                ' Grid columns are generated from the table when it is bound, so the Columns.Item
                ' lookups below must come after this assignment.
                GridControl.DataSource = dt


                ' Both key columns are hidden. aciklamaDeger is hidden only in the single-level
                ' layout, where it is never filled.
                GridView.Columns.Item("aciklamaID").Visible = False

                GridView.Columns.Item("aciklamaAdSoyad").Visible = False
                GridView.Columns.Item("aciklama").Width = 100
                If AltAciklamaGrupSayisi = 0 Then
                    GridView.Columns.Item("aciklamaDeger").Visible = False
                Else
                    GridView.Columns.Item("aciklamaDeger").Width = 100
                End If
                GridView.Columns.Item("odemeTutar").Width = 60
                GridView.Columns.Item("alacakTutar").Width = 60
                GridView.Columns.Item("odemeUsdTutar").Width = 60
                GridView.Columns.Item("alacakUsdTutar").Width = 60
                GridView.Columns.Item("alacakToplamTutar").Width = 60
                GridView.Columns.Item("odemeToplamTutar").Width = 60
                GridView.Columns.Item("kargoRs").Width = 60


                ' Each amount column gets two decimal places in its cells and a footer summary
                ' with the same precision.
                GridHelper.FormatNumericColumnDecimals(GridView, "odemeTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "alacakTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "odemeUsdTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "alacakUsdTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "alacakToplamTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "odemeToplamTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "kargoRs", 2)


                GridHelper.AddFooterSummary(GridView, "odemeTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "alacakTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "odemeUsdTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "alacakUsdTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "alacakToplamTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "odemeToplamTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "kargoRs", String.Empty, 2)


                ' Column auto width makes the columns fit the view width, so the widths set above
                ' act as proportions between columns.
                GridView.OptionsView.ColumnAutoWidth = True


            Else
                ' Reached when no aciklamaGruplari row matches tid.
                XtraMessageBox.Show(TranslationModule.Translate("Muhasebe tarafından aktarılmış kayıt bulunamadı!"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including the Exit Sub returns inside the Try.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same amount columns without id columns or a key, and fills each amount with its
    ''' own scalar query filtered by aciklamaId, plus hesaplayanId in the two-level layout. Each
    ''' cell costs one database round trip, so 3 ids with 2 sub entries and 4 amounts make 24
    ''' queries. Each row is complete and derived before it is added.
    ''' </summary>
    Public Sub LoadSummary()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim dr As DataRow
            Dim solListe As List(Of String)
            Dim sagListe As List(Of String) = Nothing
            Dim sagListe2 As List(Of String)
            Dim altAciklamalar As List(Of String) = Nothing

            Dim dt As New DataTable
            dt.TableName = "RecoveryControlTableName"

            Dim where As String = String.Empty


            ' With no aciklamaID or aciklamaAdSoyad columns and no primary key, repeated rows are
            ' accepted without error, and the column setup later has no id columns to hide.
            DataAccess.AddStringColumn(dt, "aciklama", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "aciklamaDeger", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(dt, "alacakUsdTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "odemeUsdTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "alacakTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "odemeTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "alacakToplamTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "odemeToplamTutar", True, String.Empty, CDec(0), -1)
            DataAccess.AddDecimalColumn(dt, "kargoRs", True, String.Empty, CDec(0), -1)

            ' This group lookup is the same as in LoadData, and a zero count leads to the warning
            ' in the Else branch.
            Dim grIdSayisi As Integer = DataAccess2.ExecuteScalarInt("SELECT COUNT(*) FROM aciklamaGruplari WHERE rowguid = '" & tid & "'")
            If grIdSayisi > 0 Then
                Dim AcikGrubuId As Integer = DataAccess2.ExecuteScalarInt("SELECT aciklamaGrubuId FROM aciklamaGruplari WHERE rowguid = '" & tid & "'")
                Dim AltAciklamaGrupSayisi As Integer = DataAccess2.ExecuteScalarInt("SELECT COUNT(*) FROM aciklamaGruplariDetay WHERE aciklamaGrubuId = '" & AcikGrubuId & "'")
                '***************************************
                ' AÇIKLAMA LİSTESİ GETİR
                '***************************************
                where = "SELECT aciklamaId FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AcikGrubuId & "' ORDER BY aciklamaId"
                solListe = DataAccess2.ReadStringList(where)
                If solListe.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Hiç açıklama girilmemiş!"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                where = "SELECT aciklama FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AcikGrubuId & "' ORDER BY aciklamaId"
                sagListe2 = DataAccess2.ReadStringList(where)

                ' Same list rules as LoadData: sagListe and altAciklamalar share one order, and
                ' sagListe stays Nothing when the detail count is zero.
                If AltAciklamaGrupSayisi > 0 Then
                    where = "SELECT aciklamaId FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AltAciklamaGrupSayisi & "' ORDER BY aciklamaId"
                    sagListe = DataAccess2.ReadStringList(where)
                    If sagListe.Count = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Hiç alt açıklama girilmemiş!"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    where = "SELECT aciklama FROM aciklamalar WHERE aciklamaTur ='0' AND aciklamaGrubuId = '" & AltAciklamaGrupSayisi & "' ORDER BY aciklamaId"
                    altAciklamalar = DataAccess2.ReadStringList(where)
                End If

                ' The layout is chosen for each id inside the loop. With a positive detail count
                ' and sagListe set, each id yields sagListe.Count rows.
                For i As Integer = 0 To solListe.Count - 1
                    If AltAciklamaGrupSayisi = 0 Then

                        dr = dt.NewRow()
                        dr("aciklama") = sagListe2(i)
                        ' ISNULL(SUM(...), 0) makes the scalar 0 when no line matches, so every
                        ' amount is a number before the derived sums are computed. Replace doubles
                        ' single quotes so the id stays inside its quoted literal.
                        where = "SELECT ISNULL(SUM(mfk.mykdvDipToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A'"
                        ' The mapping matches LoadData: 'A' sums go to the odeme columns and 'B'
                        ' sums to the alacak columns.
                        dr("odemeTutar") = DataAccess2.ExecuteScalarDecimal(where)
                        where = "SELECT ISNULL(SUM(mfk.mykdvDipToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B'"
                        dr("alacakTutar") = DataAccess2.ExecuteScalarDecimal(where)
                        where = "SELECT ISNULL(SUM(mfk.mykdvDipUsdToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A'"
                        dr("odemeUsdTutar") = DataAccess2.ExecuteScalarDecimal(where)
                        where = "SELECT ISNULL(SUM(mfk.mykdvDipUsdToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B'"
                        dr("alacakUsdTutar") = DataAccess2.ExecuteScalarDecimal(where)
                        ' The derived columns are computed here row by row, for example alacak 100
                        ' plus alacakUsd 20 gives 120, and with odeme totals of 40 kargoRs comes
                        ' to 80.
                        dr("alacakToplamTutar") = dr("alacakUsdTutar") + dr("alacakTutar")
                        dr("odemeToplamTutar") = dr("odemeUsdTutar") + dr("odemeTutar")
                        dr("kargoRs") = dr("alacakToplamTutar") - dr("odemeToplamTutar")
                        dt.Rows.Add(dr)

                    ElseIf sagListe IsNot Nothing Then
                        For s As Integer = 0 To sagListe.Count - 1
                            dr = dt.NewRow()
                            dr("aciklama") = sagListe2(i)
                            dr("aciklamaDeger") = altAciklamalar(s)
                            ' hesaplayanId from sagListe(s) is added to the filter, so each row
                            ' sums only the lines for that pair.
                            where = "SELECT ISNULL(SUM(mfk.mykdvDipToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.hesaplayanId = '" & Replace(sagListe(s), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A'"
                            dr("odemeTutar") = DataAccess2.ExecuteScalarDecimal(where)
                            where = "SELECT ISNULL(SUM(mfk.mykdvDipToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.hesaplayanId = '" & Replace(sagListe(s), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B'"
                            dr("alacakTutar") = DataAccess2.ExecuteScalarDecimal(where)
                            where = "SELECT ISNULL(SUM(mfk.mykdvDipUsdToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.hesaplayanId = '" & Replace(sagListe(s), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'A'"
                            dr("odemeUsdTutar") = DataAccess2.ExecuteScalarDecimal(where)
                            where = "SELECT ISNULL(SUM(mfk.mykdvDipUsdToplami), 0) FROM muhasebeFisKDVSatir As mfk WHERE mfk.silindi <> '1' AND mfk.aciklamaId = '" & Replace(solListe(i), "'", "''") & "' AND mfk.hesaplayanId = '" & Replace(sagListe(s), "'", "''") & "' AND mfk.aciklamaGrubuId = " & tid.ToString() & " AND mfk.borcAlacak = 'B'"
                            dr("alacakUsdTutar") = DataAccess2.ExecuteScalarDecimal(where)
                            dr("alacakToplamTutar") = dr("alacakUsdTutar") + dr("alacakTutar")
                            dr("odemeToplamTutar") = dr("odemeUsdTutar") + dr("odemeTutar")
                            dr("kargoRs") = dr("alacakToplamTutar") - dr("odemeToplamTutar")
                            dt.Rows.Add(dr)
                        Next
                    End If
                Next

                ' As in LoadData, sorting the DefaultView orders the bound grid by aciklama.
                Dim sort As DataView = dt.DefaultView
                sort.Sort = "aciklama asc"

                GridControl.DataSource = dt

                ' Column setup must follow the DataSource assignment, because the columns exist
                ' only after binding.
                GridView.Columns.Item("aciklama").Width = 100

                If AltAciklamaGrupSayisi = 0 Then
                    GridView.Columns.Item("aciklamaDeger").Visible = False
                Else
                    GridView.Columns.Item("aciklamaDeger").Width = 100
                End If
                GridView.Columns.Item("odemeTutar").Width = 60
                GridView.Columns.Item("alacakTutar").Width = 60
                GridView.Columns.Item("odemeUsdTutar").Width = 60
                GridView.Columns.Item("alacakUsdTutar").Width = 60
                GridView.Columns.Item("alacakToplamTutar").Width = 60
                GridView.Columns.Item("odemeToplamTutar").Width = 60
                GridView.Columns.Item("kargoRs").Width = 60

                GridHelper.FormatNumericColumnDecimals(GridView, "odemeTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "alacakTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "odemeUsdTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "alacakUsdTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "alacakToplamTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "odemeToplamTutar", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "kargoRs", 2)


                GridHelper.AddFooterSummary(GridView, "odemeTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "alacakTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "odemeUsdTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "alacakUsdTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "alacakToplamTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "odemeToplamTutar", String.Empty, 2)
                GridHelper.AddFooterSummary(GridView, "kargoRs", String.Empty, 2)


                GridView.OptionsView.ColumnAutoWidth = True

            Else
                XtraMessageBox.Show(TranslationModule.Translate("Muhasebe tarafından aktarılmış kayıt bulunamadı!"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads through LoadData, not LoadSummary, and replaces the current table.
    ''' </summary>
    Private Sub LoadDataItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
      Handles LoadDataItem.ItemClick
        LoadData()

    End Sub

    ''' <summary>
    ''' Turning the item off also clears AllowFindPanel and AlwaysVisible, so the view stops
    ''' offering the panel until the item is checked again.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
       Handles BarCheckItem1.CheckedChanged
        If BarCheckItem1.Checked = True Then

            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
 Handles AutoFilterItem.CheckedChanged

        ' The auto filter row follows the check state directly, both on and off.
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
 Handles PrintPreviewItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Reads hesapturu and fişID from the focused data row. The value "Alacak Hesabı" opens
    ''' OpenGridWindow, and any other value opens OpenGridDetail with the same id. The empty catch
    ''' drops any exception, such as no focused row, so the handler then ends silently.
    ''' </summary>
    Private Sub LoadDataMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LoadDataMenuItem.Click
        Try
            Dim drow As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            Dim durum As String = drow("hesapturu")
            If durum = "Alacak Hesabı" Then
                FormLauncher.OpenGridWindow(Me, CInt(drow("fişID")), GridControl, String.Empty, Nothing, False, GridView)
            Else
                FormLauncher.OpenGridDetail(Me, CInt(drow("fişID")), GridControl, String.Empty, Nothing, False, GridView, False, False, True)
            End If


        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick
        ' A double click runs the same open logic, and that handler ignores its arguments, so
        ' Nothing is passed.
        LoadDataMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Checks tasimaSenedId and konsimentoId in the focused row separately, and each value that is
    ''' neither DBNull nor 0 opens its own window, so both windows can open. The empty catch hides
    ''' any failure.
    ''' </summary>
    Private Sub PrintMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintMenuItem.Click
        Try
            If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("tasimaSenedId")) Is DBNull.Value Then
                If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("tasimaSenedId")) <> 0 Then
                    FormLauncher.OpenGridWindow(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("tasimaSenedId"))), GridControl, String.Empty, Nothing, False, GridView)
                End If
            End If

            If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("konsimentoId")) Is DBNull.Value Then
                If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("konsimentoId")) <> 0 Then
                    FormLauncher.OpenGridDetail(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("konsimentoId"))), GridControl, String.Empty, Nothing, False, GridView, False, False, True)
                End If
            End If

        Catch

        End Try


    End Sub
End Class
