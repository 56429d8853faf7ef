' Builds two grids of work items and moves each item forward through an ordered list of workflow
' statuses. On load the form checks two tamper conditions and the database permission.
' GridGuncelleClick then fills GridView3 with one row per file found under folders returned by a
' query, and GridControl2SatirlarıEkle fills GridView2 when DataAccess.IsDirty is set. Each row's
' KOD is mapped to a starting status by indexiListedenDonder. When the user confirms, IslemiBaslat
' loads the token into the shared field veri, then processes every row of each enabled grid,
' running one step per status from the row's status to the end of the list and writing the outcome
' into SON DURUMU.
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public NotInheritable Class MainForm5
    ''' <summary>
    ''' Set to True only when the active connection test passes and the permission flag query
    ''' returns nonzero; app_Load closes the form while it stays False.
    ''' </summary>
    Dim gorselYetkiVarMi As Boolean = False

    'bu tablodaki her bir alan için durumlar sıralanmalı, en son hangi durumdaysa o, onun basamak numarası alınmalı
    Dim durumListesi As List(Of String) = New List(Of String) From {
        "Taslak" _
    , "Satın Almadan HAZIRLANACAK" _
    , "Satın Almadan Hazır" _
    , "Satın Almadan ONAYLANACAK" _
    , "Satın Almca Onaylandı" _
    , "Depodan HAZIRLANACAK" _
    , "Depodan Hazır" _
    , "Üretime Gönderilecek" _
    , "Üretime Gönderildi" _
    , "Üretimde Tamamlandı" _
    , "LANTRANSFER HAZIRLANACAK" _
    , "LANTRANSFER Hazır" _
    , "PELROZO'a Gönderilecek" _
    , "PELROZO'a Gönderildi" _
    , "DEVagBOR HAZIRLANACAK" _
    , "DEVagBOR Hazır" _
    , "HHTDEVde HAZIRLANACAK" _
    , "HHTDEVde Hazır"}

    ''' <summary>
    ''' Filled alongside the GridView3 rows: one entry per row holding the folder name, kept in step
    ''' with nihaiAralikListesi, which receives the matching file path.
    ''' </summary>
    Dim teknikResimAraliklariListe As New List(Of String)
    Dim nihaiAralikListesi As New List(Of String)
    ''' <summary>
    ''' Upper-cased paths already placed in GridView2, used at the end of GridControl2SatirlarıEkle
    ''' to avoid adding the settings-derived path a second time.
    ''' </summary>
    Dim devlerinAralikListesi As New List(Of String)
    ''' <summary>
    ''' Receives the file list for one folder at a time while GridGuncelleClick reads the folder
    ''' query; it is replaced on every folder.
    ''' </summary>
    Dim devlerinAralikListesi2 As New List(Of String)
    ''' <summary>
    ''' Root folder for the GridView3 scan, taken from TextEdit1 at the start of each
    ''' GridGuncelleClick.
    ''' </summary>
    Dim sipariseAitDosyaYol As String
    Dim ilkBasamakta As Boolean = False
    ''' <summary>
    ''' Filled by IslemYetkisiniAl and passed as the first stored procedure parameter; a length of
    ''' zero stops that method before the call.
    ''' </summary>
    Dim lisansSeriNo As String = String.Empty
    Dim versiyonKodu As String = String.Empty
    Dim sayacSayfa As Integer = 0
    Dim sayacDurum As String = String.Empty
    ''' <summary>
    ''' Receives an output of the permission stored procedure; any non-empty value is shown to the
    ''' user and clears veri.
    ''' </summary>
    Dim hataMesaji As String = String.Empty
    Dim kullaniciGlobalPath As String = String.Empty
    Dim kullaniciGlobalEposta As String = String.Empty
    Dim kullaniciGlobalSifre As String = String.Empty
    Dim kullaniciGlobalPosta As String = String.Empty
    Dim kullaniciGlobalUserID As String = String.Empty
    Dim kullaniciGlobalPassword As String = String.Empty
    Dim hataMesaji2 As String = String.Empty
    Dim hataMesaji3 As String = String.Empty
    ''' <summary>
    ''' Token returned by the permission stored procedure; IslemiBaslat stops when it is empty, and
    ''' each row processor passes it to IsIncreasingNumber to decide whether a row is skipped.
    ''' </summary>
    Dim veri As String = String.Empty

    ''' <summary>
    ''' The flag is only stored here; the constructor does no loading, which happens in app_Load.
    ''' </summary>
    Public Sub New(ilkBasamaktaMi As Boolean)
        InitializeComponent()
        ilkBasamakta = ilkBasamaktaMi
    End Sub

    ''' <summary>
    ''' Maps a value to the position of the status that follows it in durumListesi. With 18 entries:
    ''' "Taslak" at 0 returns 1, "Üretime Gönderildi" at 8 returns 9, the last entry at 17 returns
    ''' 17 because there is no later status, and any value not in the list returns 0. The result is
    ''' always a valid index, so callers can read durumListesi with it directly.
    ''' </summary>
    Function indexiListedenDonder(ByVal aa As String) As Integer
        Try
            If aa = "DEVLERDEN AL" Then aa = "DEVden AL"
            ' LastIndexOf matches case-sensitively, so a KOD that differs only in case from a
            ' status falls into the not-found branch.
            Dim index As Integer = durumListesi.LastIndexOf(aa)
            Select Case index
                Case -1
                    Return 0
                Case durumListesi.Count - 1
                    Return index
                Case Else
                    Return index + 1
            End Select
        Catch ex As Exception
            ' If anything throws, the last status is returned so the caller still gets a usable
            ' index.
            Return durumListesi.Count - 1
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds GridView3 from scratch. Each row returned by the folder query is combined with the
    ''' root path, and every file found in that folder becomes a row numbered by a running counter.
    ''' For example, two folders holding 2 and 3 files give Sıra 1 to 5. An optional extra file in
    ''' the root is then added as number 6. KOD comes from a per-file query, and LİSTE ÜZERİNDEKİ is
    ''' the status after that KOD.
    ''' </summary>
    Private Sub GridGuncelleClick()
        Try
            sipariseAitDosyaYol = TextEdit1.Text
            Dim row As DataRow
            Dim dataTable As New DataTable
            dataTable.TableName = "Data"
            Dim reader As OleDbDataReader
            Dim i As Integer
            Dim counter As Integer = 0
            DataAccess.AddIntColumn(dataTable, "Sıra", -1, False, 0, False)
            DataAccess.AddStringColumn(dataTable, "Klasör adı", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dataTable, "Dosya yolu", False, 0, String.Empty, String.Empty, -1)
            ' KOD and SON DURUMU are the columns created with the third argument True, unlike the
            ' path and status columns.
            DataAccess.AddStringColumn(dataTable, "KOD", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dataTable, "LİSTE ÜZERİNDEKİ", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dataTable, "SON DURUMU", True, 0, String.Empty, String.Empty, -1)
            reader = DataAccess2.ExecuteReaderOnDatabase("", MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting)
            Dim dosyaYolu As String
            Try
            ' With no folder rows the user is warned and the grid keeps its previous data source;
            ' the Finally block still closes the reader on this early exit.
            If reader.HasRows Then
                While reader.Read()
                    devlerinAralikListesi2 = UpdateManager.ListVersionFiles(AppHelper.CombinePathSegments(sipariseAitDosyaYol, CStr(reader(""))), True, False)
                    ' ListVersionFiles may return Nothing for a folder, which is skipped without
                    ' adding rows.
                    If devlerinAralikListesi2 IsNot Nothing Then
                        For i = 0 To devlerinAralikListesi2.Count - 1
                            counter += 1
                            teknikResimAraliklariListe.Add(CStr(reader("")))
                            nihaiAralikListesi.Add(devlerinAralikListesi2(i))
                            row = dataTable.NewRow()
                            row("Sıra") = counter
                            row("Klasör adı") = reader("")
                            row("Dosya yolu") = devlerinAralikListesi2(i)
                            row("KOD") = DataAccess2.ExecuteStringQuery("", devlerinAralikListesi2(i), String.Empty, False)
                            row("LİSTE ÜZERİNDEKİ") = durumListesi(indexiListedenDonder(CStr(row("KOD"))))
                            row("SON DURUMU") = String.Empty
                            dataTable.Rows.Add(row)
                        Next
                    End If
                End While
            Else
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Finally
            ' Closing in Finally releases the reader whether the loop finishes, exits early or
            ' throws, before the second query-free part runs.
            reader.Close()
            End Try
            reader = Nothing
            dosyaYolu = AppHelper.CombinePathSegments(sipariseAitDosyaYol, "")
            ' The extra row is added only when the file actually exists. Its Sıra continues from
            ' the counter, so it always sorts after the folder rows.
            If File.Exists(dosyaYolu) Then
                teknikResimAraliklariListe.Add("")
                nihaiAralikListesi.Add(dosyaYolu)
                row = dataTable.NewRow()
                row("Sıra") = counter + 1
                row("Klasör adı") = TranslationModule.Translate("")
                row("Dosya yolu") = dosyaYolu
                row("KOD") = DataAccess2.ExecuteStringQuery("", CStr(row("Dosya yolu")), String.Empty, False)
                row("LİSTE ÜZERİNDEKİ") = durumListesi(indexiListedenDonder(CStr(row("KOD"))))
                row("SON DURUMU") = String.Empty
                dataTable.Rows.Add(row)
            End If

            ' The column settings below index columns by name, so they must follow the DataSource
            ' assignment that creates the grid columns; Sıra stays in the data for order but is
            ' hidden.
            GridControl3.DataSource = dataTable
            GridView3.Columns("Sıra").Visible = False
            GridView3.Columns("Klasör adı").Width = 130
            GridView3.Columns("Dosya yolu").Width = 370
            GridView3.Columns("KOD").Width = 70
            GridView3.Columns("LİSTE ÜZERİNDEKİ").Width = 70
            GridView3.Columns("SON DURUMU").Width = 400
        Catch ex As Exception
            ' Any failure, including a column lookup on the grid, is shown as a timed alert
            ' instead of propagating to the caller.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView2. When the primary value is empty, a single component taken from the
    ''' secondary value is checked. Otherwise each row of a query is checked, skipping rows whose
    ''' value is one of the label texts in listeTumDegerler. A row is added only when both lookups
    ''' made through the component's own registry connection return text. Finally a path from the
    ''' settings key is appended if it is set and not already listed.
    ''' </summary>
    Private Sub GridControl2SatirlarıEkle()
        Try
            Dim row As DataRow
            Dim dataTable As DataTable
            Dim reader As SqlDataReader
            Dim sayac As Integer
            Dim bilesenKodu, tedarikKodu, ikinciDeger, klasorAdi, anaYol As String

            ' Values equal to these label texts are treated as headings rather than components and
            ' never become rows.
            Dim listeTumDegerler As New List(Of String) From {"Kartın kodu:", "Teknik resim no:", "Tedarik numarası:", "Kart adı:"}

            dataTable = New DataTable
            dataTable.TableName = "Data"
            sayac = 0
            DataAccess.AddIntColumn(dataTable, "Sıra", -1, False, 0, False)
            DataAccess.AddStringColumn(dataTable, "Klasör adı", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dataTable, "Dosya yolu", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dataTable, "KOD", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dataTable, "LİSTE ÜZERİNDEKİ", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dataTable, "SON DURUMU", True, 0, String.Empty, String.Empty, -1)
            anaYol = CStr(DataAccess.SettingsKey.GetValue("", String.Empty))
            Dim birincilDeger As String = DataAccess.ReadPrimaryValue()
            If birincilDeger = "" Then
                bilesenKodu = DataAccess.ReadSecondaryValue().ToUpper()
                devlerinAralikListesi.Add(bilesenKodu)
                tedarikKodu = DataAccess.QueryStringWithConnectionString("", DataAccess.ReadConnectionFromRegistry(bilesenKodu, 10, String.Empty), False)
                ikinciDeger = DataAccess.QueryStringWithConnectionString("", DataAccess.ReadConnectionFromRegistry(bilesenKodu, 10, String.Empty), False)
                ' The row exists only when both lookups succeed; And evaluates both sides, which
                ' is harmless here because both strings are already computed.
                If tedarikKodu <> String.Empty And ikinciDeger <> String.Empty Then
                    devlerinAralikListesi.Add(bilesenKodu)
                    klasorAdi = UpdateManager.ExtractFirstSegment(bilesenKodu, anaYol)
                    sayac = sayac + 1
                    row = dataTable.NewRow()
                    row("Sıra") = sayac
                    row("Klasör adı") = klasorAdi
                    row("Dosya yolu") = bilesenKodu
                    row("KOD") = tedarikKodu
                    row("LİSTE ÜZERİNDEKİ") = durumListesi(indexiListedenDonder(CStr(row("KOD"))))
                    row("SON DURUMU") = String.Empty
                    dataTable.Rows.Add(row)
                End If
            Else
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, "", True)
                Try
                If reader.HasRows Then
                    While reader.Read()
                        If Not listeTumDegerler.Contains(CStr(reader(""))) Then
                            tedarikKodu = DataAccess.QueryStringWithConnectionString("", DataAccess.ReadConnectionFromRegistry(CStr(reader("")), 10, String.Empty), False)
                            ikinciDeger = DataAccess.QueryStringWithConnectionString("", DataAccess.ReadConnectionFromRegistry(CStr(reader("")), 10, String.Empty), False)
                            If tedarikKodu <> String.Empty And ikinciDeger <> String.Empty Then
                                ' Paths are stored upper-cased so the later Contains check matches
                                ' regardless of the case returned by the query.
                                devlerinAralikListesi.Add(reader("").ToString.ToUpper())
                                klasorAdi = UpdateManager.ExtractFirstSegment(CStr(reader("")), anaYol)
                                sayac = sayac + 1
                                row = dataTable.NewRow()
                                row("Sıra") = sayac
                                row("Klasör adı") = klasorAdi
                                row("Dosya yolu") = reader("").ToString.ToUpper()
                                row("KOD") = tedarikKodu
                                row("LİSTE ÜZERİNDEKİ") = durumListesi(indexiListedenDonder(CStr(row("KOD"))))
                                row("SON DURUMU") = String.Empty
                                dataTable.Rows.Add(row)
                            End If
                        End If
                    End While
                Else
                    ' With no rows the method exits before binding, so GridDevler keeps its
                    ' previous data source; the Finally block still closes the reader.
                    XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                Finally
                reader.Close()
                End Try
                reader = Nothing
            End If
            ' The settings-derived row is appended only if the key holds text and that text,
            ' upper-cased, is not yet in devlerinAralikListesi. Its Sıra is the counter plus 1, so
            ' it follows the other rows.
            If DataAccess.SettingsKey.GetValue("", String.Empty).ToString.Length > 0 Then
                If Not devlerinAralikListesi.Contains(DataAccess.SettingsKey.GetValue("", String.Empty).ToString.ToUpper()) Then
                    Dim yeniBaglanti As String = DataAccess.ComposeConnectionString(CStr(DataAccess.SettingsKey.GetValue("", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("", String.Empty)))
                    row = dataTable.NewRow()
                    row("Sıra") = sayac + 1
                    row("Klasör adı") = ""
                    row("Dosya yolu") = DataAccess.SettingsKey.GetValue("", String.Empty).ToString.ToUpper()
                    ' Unlike the rows above, KOD here is queried through a connection string
                    ' composed from two settings values, and no emptiness check guards the row.
                    row("KOD") = DataAccess.QueryStringWithConnectionString("", yeniBaglanti, True)
                    row("LİSTE ÜZERİNDEKİ") = durumListesi(indexiListedenDonder(CStr(row("KOD"))))
                    row("SON DURUMU") = String.Empty
                    dataTable.Rows.Add(row)
                End If
            End If

            GridDevler.DataSource = dataTable
            GridView2.Columns("Sıra").Visible = False
            GridView2.Columns("Klasör adı").Width = 130
            GridView2.Columns("Dosya yolu").Width = 370
            GridView2.Columns("KOD").Width = 70
            GridView2.Columns("LİSTE ÜZERİNDEKİ").Width = 70
            GridView2.Columns("SON DURUMU").Width = 400
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Clears the form from the service registry when it closes; any error during that call is
    ''' ignored so closing cannot fail.
    ''' </summary>
    Private Sub app_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ServiceRegistry.SetMainForm5(Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the startup sequence under a wait form. Two tamper conditions each show an error and
    ''' close the form. The form then registers itself and checks the database permission. With
    ''' permission granted it shows the last status and the server path, fills GridView3, and either
    ''' fills GridView2 or hides its tab. Without permission the form closes.
    ''' </summary>
    Private Sub app_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.UseCache = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Teknik resimin bir kısmına müdahale edilmiş durumda!") & vbNewLine & TranslationModule.Translate("Lütfen teknikresimde yapılan müdahaleyi geri alınız!"), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The sentinel is compared as a plain number; either condition is enough to show the
            ' warning.
            If LicenseManager.IsActivated Or MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("Proje dosyasının bir kısmına müdahale edilmiş durumda!") & vbNewLine & TranslationModule.Translate("Lütfen teknikresimde yapılan müdahaleyi geri alınız!"), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ServiceRegistry.SetMainForm5(Me)


            ' A failed connection test leaves gorselYetkiVarMi False, so after the list-only
            ' warning the check below still closes the form.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    ' The wait form is closed before the message box so the dialog is not hidden
                    ' behind it.
                    SplashScreenManager.CloseForm(False)

                    XtraMessageBox.Show(TranslationModule.Translate("Bağlantı Sağlanamadı! Program çalıştırılamıyor. Lütfen daha sonra tekrar deneyiniz. Yada sistem yöneticinize başvurunuz."), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Me.Close()
                Else
                    gorselYetkiVarMi = True
                End If
            Else
                SimpleButton5.Enabled = False
                XtraMessageBox.Show(TranslationModule.Translate("Alınmış veritabanı yedeği çalıştırılıyor! Program yetkisizdir. Sadece listeleme yapılır!"), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If


            If gorselYetkiVarMi = False Then
                SimpleButton5.Enabled = False
                Me.Close()
            Else
                ' TextEdit4 shows the final status in durumListesi, the end point that every row
                ' run aims for.
                TextEdit4.Text = durumListesi(durumListesi.Count - 1)
                TextEdit1.Text = MainMenuHelper.ServerAddress
                SimpleButton5.Enabled = True
                GridGuncelleClick()
                ' When IsDirty is not set, hiding the tab and unchecking CheckDevler makes
                ' IslemiBaslat skip the GridView2 pass, because that pass needs both IsDirty and
                ' the check box.
                If DataAccess.IsDirty Then
                    XtraTabPage2.Select()
                    GridControl2SatirlarıEkle()
                Else
                    XtraTabPage2.PageVisible = False
                    CheckDevler.Checked = False
                    CheckDevler.Visible = False
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including after an exception, so the wait form never stays open
            ' and the form's texts are always translated.
            SplashScreenManager.CloseForm(False)

            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the permission token into veri. It repeats the connection and flag check, then
    ''' requires a license serial and a version code, showing an error and stopping if either is
    ''' empty. It then calls a stored procedure with the serial and the constant 1. One output fills
    ''' hataMesaji and the other fills veri.
    ''' </summary>
    Private Sub IslemYetkisiniAl()
        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Bağlantı Sağlanamadı! Program çalıştırılamıyor. Lütfen daha sonra tekrar deneyiniz. Yada sistem yöneticinize başvurunuz."), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Else
                    gorselYetkiVarMi = True
                End If
            Else
                SimpleButton5.Enabled = False
                XtraMessageBox.Show(TranslationModule.Translate("Alınmış veritabanı yedeği çalıştırılıyor! Program yetkisizdir. Sadece listeleme yapılır!"), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            If gorselYetkiVarMi Then
                lisansSeriNo = LicenseManager.ReadLicenseSerial()
                If lisansSeriNo.Length > 0 Then
                    versiyonKodu = LicenseManager.GetVersionCode()
                    If versiyonKodu.Length = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            ' The shared command connection is reopened before use because the SqlCommand below
            ' runs on it.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            Dim komut As New SqlCommand("", DataAccess.CommandConnection)
            komut.CommandType = CommandType.StoredProcedure
            ' The serial parameter is declared as VarChar with length 7, so longer serial text is
            ' limited to that length when sent.
            komut.Parameters.Add("", SqlDbType.VarChar, 7)
            komut.Parameters("").Value = lisansSeriNo
            komut.Parameters.Add("", SqlDbType.Int)
            komut.Parameters("").Value = 1
            ' A size of -1 declares this output as VarChar(max), so the returned text is not cut
            ' off.
            komut.Parameters.Add("", SqlDbType.VarChar, -1)
            komut.Parameters("").Direction = ParameterDirection.Output
            komut.Parameters.Add("", SqlDbType.VarChar, 10)
            komut.Parameters("").Direction = ParameterDirection.Output
            komut.ExecuteNonQuery()
            If komut.Parameters("").Value IsNot DBNull.Value Then hataMesaji = CStr(komut.Parameters("").Value)
            If komut.Parameters("").Value IsNot DBNull.Value Then veri = CStr(komut.Parameters("").Value)
            ' Any error text from the procedure wins over the returned token: veri is cleared so
            ' IslemiBaslat stops.
            If hataMesaji.Length > 0 Then
                veri = String.Empty
                XtraMessageBox.Show(hataMesaji, TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point after the user confirms. It fetches the token and stops with an alert if veri is
    ''' empty. It then runs Grid3SatiriniIsle over every GridView3 row when CheckEdit1 is checked,
    ''' and Dgrid3liSatirHesaplamalari over every GridView2 row when IsDirty and CheckDevler both
    ''' hold. The same progress bar is reset for each pass.
    ''' </summary>
    Private Sub IslemiBaslat()
        Try
            IslemYetkisiniAl()
            If veri = String.Empty Then
                GridHelper.ShowTimedAlert("", 10000)
                Exit Sub
            End If
            ProgressBarControl1.Properties.Step = 1
            ProgressBarControl1.Properties.PercentView = True
            ' The maximum equals the row count and EditValue is set to i + 1 after each row, so
            ' the bar reaches 100% exactly when the last row is done; with 3 rows it shows 1, 2, 3
            ' out of 3.
            ProgressBarControl1.Properties.Maximum = GridView3.DataRowCount
            ProgressBarControl1.Properties.Minimum = 0
            ProgressBarControl1.EditValue = 0
            Dim i, j As Integer

            If CheckEdit1.Checked Then
                For i = 0 To GridView3.DataRowCount - 1
                    Grid3SatiriniIsle(i)
                    ' DoEvents lets the form repaint and respond between rows, since all
                    ' processing runs on the UI thread.
                    Application.DoEvents()
                    ProgressBarControl1.EditValue = i + 1
                    ProgressBarControl1.Update()
                Next
            End If
            If DataAccess.IsDirty And CheckDevler.Checked Then
                ProgressBarControl1.Properties.Step = 1
                ProgressBarControl1.Properties.PercentView = True
                ProgressBarControl1.Properties.Maximum = GridView2.DataRowCount
                ProgressBarControl1.Properties.Minimum = 0
                ProgressBarControl1.EditValue = 0

                For j = 0 To GridView2.DataRowCount - 1
                    Dgrid3liSatirHesaplamalari(j)
                    Application.DoEvents()
                    ProgressBarControl1.EditValue = j + 1
                    ProgressBarControl1.Update()
                Next
            End If
            ' The completion notice is shown only when at least one pass was enabled.
            If CheckEdit1.Checked Or CheckDevler.Checked Then
                My.Forms.AppHost.AlertInfo.Caption = String.Format(" sürüm : {0},", My.Application.Info.Version.ToString) & "Tamamlandı." & DataAccess2.GetStringByLookup("ÜRETİCİ ADRESİNE GİTMEK İSTER MİSİNİZ?")
                ' CDbl throws if DefaultTitle is not numeric, which the Catch below turns into a
                ' timed alert after the passes have already finished.
                If CDbl(MainMenuHelper.DefaultTitle) = 1 Then Process.Start("http://www.vendor.example")
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Malzeme üzerinde işlem tamamlandı. Formu kapatabilirsiniz."), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Processes one GridView3 row and writes the outcome into its SON DURUMU cell. It skips rows
    ''' with an empty KOD, rows whose file is missing, rows where the token check or the status
    ''' check rules them out, and rows where COM automation fails. Otherwise it runs one step per
    ''' status from the row's status to the last. The row counts as done only when every step
    ''' returns text.
    ''' </summary>
    Private Sub Grid3SatiriniIsle(sira As Integer)
        Try
            Dim gercekDurumAyrıntısı As String = String.Empty
            Dim j As Integer
            Dim filepath As String = CStr(GridView3.GetRowCellValue(sira, "Dosya yolu"))
            Dim kontrolEdilecekTekil As String = CStr(GridView3.GetRowCellValue(sira, "KOD"))
            If kontrolEdilecekTekil = String.Empty Then
                gercekDurumAyrıntısı = gercekDurumAyrıntısı & TranslationModule.Translate("Kart kodu alınamadıgı ıcın sonraki adıma geciliyor..")
                GridView3.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                Exit Sub
            End If
            Dim prevDurum As String
            Dim var As String = CStr(GridView3.GetRowCellValue(sira, "LİSTE ÜZERİNDEKİ"))
            prevDurum = var
            ' A missing file, an empty status list match and an exception are reported in the
            ' Dosya yolu cell, replacing the path shown, while every other outcome goes to SON
            ' DURUMU.
            If File.Exists(filepath) Then
                ' Returning True here means the token matches the row's KOD, and the row is
                ' skipped before any file work.
                If CBool(DatabaseScripts.IsIncreasingNumber(kontrolEdilecekTekil, veri)) Then
                    gercekDurumAyrıntısı = gercekDurumAyrıntısı & TranslationModule.Translate("İzin verilenler kısmı varsayılan konum ile aynı. Sonraki adıma geçiliyor.." & veri)
                    GridView3.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                    Exit Sub
                End If
                If DatabaseScripts.IsConsecutiveNumber(kontrolEdilecekTekil, var) = False Then
                    gercekDurumAyrıntısı = gercekDurumAyrıntısı & TranslationModule.Translate("Alsan da almasan da varsayılan konum en.")
                    GridView3.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                    Exit Sub
                End If
                If Not DatabaseScripts.RunComAutomation(filepath) Then
                    gercekDurumAyrıntısı = gercekDurumAyrıntısı & TranslationModule.Translate("")
                    GridView3.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                    Exit Sub
                End If
                ' LastIndexOf of the displayed status gives the first step to run; a status not in
                ' the list yields -1 and the row is marked without running any step.
                Dim index As Integer = durumListesi.LastIndexOf(prevDurum)
                If index > -1 Then
                    Dim sonislem As String
                    ' Each step runs with its status name and must return non-empty text to
                    ' continue. The first empty result stops the loop, leaving j at the failed
                    ' status.
                    For j = index To durumListesi.Count - 1
                        prevDurum = durumListesi(j)
                        sonislem = DatabaseScripts.RunSelectedStep(filepath, prevDurum, ProgressBarControl2, ListBoxControl4, False)
                        If sonislem <> String.Empty Then
                            gercekDurumAyrıntısı = gercekDurumAyrıntısı & sonislem & vbNewLine & " "
                        Else
                            Exit For
                        End If
                    Next
                    ' A VB For loop that finishes leaves j one past its end. With 18 statuses and
                    ' a start of 15, steps 15, 16 and 17 succeeding give j = 18, which is reported
                    ' as success. Any earlier exit leaves j below 18, which is reported as a
                    ' failure.
                    If j = durumListesi.Count Then
                        gercekDurumAyrıntısı = gercekDurumAyrıntısı & "Her şey iyi. Sonraki adıma geçiliyor.."
                    Else
                        gercekDurumAyrıntısı = gercekDurumAyrıntısı & "" & TranslationModule.Translate("**başarısız**")
                    End If
                    GridView3.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                Else
                    GridView3.SetRowCellValue(sira, "Dosya yolu", TranslationModule.Translate("oto değiştirmede ek listesi boş."))
                End If
            Else
                GridView3.SetRowCellValue(sira, "Dosya yolu", TranslationModule.Translate("Dosya yolu bulunamadığı ıcın sonraki satıra geciliyor!"))
            End If

        Catch ex As Exception
            GridView3.SetRowCellValue(sira, "Dosya yolu", ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as Grid3SatiriniIsle, applied to GridView2 rows. It has no file existence check
    ''' and no COM automation step, and it runs each status through RunListAction instead of
    ''' RunSelectedStep. The loop and the success test on j work the same way.
    ''' </summary>
    Private Sub Dgrid3liSatirHesaplamalari(ByVal sira As Integer)
        Try
            Dim gercekDurumAyrıntısı As String = String.Empty
            Dim j As Integer
            Dim kontrolEdilecekTekil, prevDurum, var As String
            Dim index As Integer
            Dim sonislem As String
            Dim actSayfanınTamAdresi As String = CStr(GridView2.GetRowCellValue(sira, "Dosya yolu"))
            kontrolEdilecekTekil = CStr(GridView2.GetRowCellValue(sira, "KOD"))
            If kontrolEdilecekTekil = String.Empty Then
                gercekDurumAyrıntısı = gercekDurumAyrıntısı & TranslationModule.Translate("Kart kodu alınamadıgı ıcın sonraki adıma geciliyor..")
                GridView2.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                Exit Sub
            End If

            var = CStr(GridView2.GetRowCellValue(sira, "LİSTE ÜZERİNDEKİ"))
            prevDurum = var
            ' The token and status checks come first, so a row they rule out never reaches
            ' RunListAction.
            If CBool(DatabaseScripts.IsIncreasingNumber(kontrolEdilecekTekil, veri)) Then
                gercekDurumAyrıntısı = gercekDurumAyrıntısı & TranslationModule.Translate("İzin verilenler kısmı varsayılan konum ile aynı. Sonraki adıma geçiliyor.." & veri)
                GridView2.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                Exit Sub
            End If
            If DatabaseScripts.IsConsecutiveNumber(kontrolEdilecekTekil, var) = False Then
                gercekDurumAyrıntısı = gercekDurumAyrıntısı & TranslationModule.Translate("Alsan da almasan da varsayılan konum en.")
                GridView2.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
                Exit Sub
            End If
            index = durumListesi.LastIndexOf(prevDurum)
            If index > -1 Then
                For j = index To durumListesi.Count - 1
                    prevDurum = durumListesi(j)
                    sonislem = DatabaseScripts.RunListAction(actSayfanınTamAdresi, prevDurum, ProgressBarControl2, ListBoxControl4, False)
                    If sonislem <> String.Empty Then
                        gercekDurumAyrıntısı = gercekDurumAyrıntısı & sonislem & vbNewLine & " "
                    Else
                        Exit For
                    End If
                Next
                ' As in Grid3SatiriniIsle, j equals the list count only when the loop ran to the
                ' end without an empty result.
                If j = durumListesi.Count Then
                    gercekDurumAyrıntısı = gercekDurumAyrıntısı & "Her şey iyi. Sonraki adıma geçiliyor.."
                Else
                    gercekDurumAyrıntısı = gercekDurumAyrıntısı & "" & TranslationModule.Translate("**başarısız**")
                End If
                GridView2.SetRowCellValue(sira, "SON DURUMU", gercekDurumAyrıntısı)
            Else
                GridView2.SetRowCellValue(sira, "Dosya yolu", TranslationModule.Translate("oto değiştirmede ek listesi boş."))
            End If

        Catch ex As Exception
            GridView2.SetRowCellValue(sira, "Dosya yolu", ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation path as app_Shown, so the user can run the process again after declining
    ''' at startup.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        OnayAlVeBaslat()
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder and then rebuilds GridView3 for it; BrowseForFolderUntilValid
    ''' receives the current text as its starting value.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles botonIslemiYap.Click
        TextEdit1.Text = AppHelper.BrowseForFolderUntilValid(TextEdit1.Text)
        GridGuncelleClick()
    End Sub

    ''' <summary>
    ''' Any edit to the root path rebuilds GridView3 once the control loses focus and validates.
    ''' </summary>
    Private Sub TextEdit1_Validated(sender As Object, e As EventArgs) Handles TextEdit1.Validated
        GridGuncelleClick()
    End Sub

    ''' <summary>
    ''' Shown fires after app_Load, so the grids are already filled when the confirmation prompt
    ''' appears.
    ''' </summary>
    Private Sub app_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        OnayAlVeBaslat()
    End Sub

    ''' <summary>
    ''' Asks for confirmation before any processing. Only Yes starts IslemiBaslat. The default
    ''' button is the second one, No, so pressing Enter does nothing, and Cancel behaves like No.
    ''' Errors while building or showing the prompt are ignored.
    ''' </summary>
    Private Sub OnayAlVeBaslat()
        Try
            Dim mesaj As String = TranslationModule.Translate("Bu işlem için mahsus olarak yazılmış bir kullanım rehberimiz mevcuttur. Kılavuz rehber üzerinden sürece başlamanızı şiddetle tavsiye ediyoruz.") & vbNewLine
            ' The current root path from TextEdit1 is placed into the message so the user sees
            ' which folder will be processed.
            mesaj = mesaj & TranslationModule.Translate("Bu işlem için yalnızca karta ait tüm bilgilerin CAM üzerinde girilmesi GEREKİR!") & "" & TextEdit1.Text & ""
            mesaj = mesaj & TranslationModule.Translate("KULLANMADAN ÖNCE TEKNİK RESMİNİ KONTROL EDİNİZ!") & vbNewLine
            mesaj = mesaj & TranslationModule.Translate("Her Malzeme Sürümüz ile beraber bir açıklama olacak. Lütfen bir defa okuyunuz!") & vbNewLine
            mesaj &= TranslationModule.Translate("")
            If XtraMessageBox.Show(mesaj, TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then IslemiBaslat()
        Catch ex As Exception

        End Try
    End Sub
End Class
