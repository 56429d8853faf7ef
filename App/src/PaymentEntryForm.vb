' Records a payment against one CariHesaplar row, whose ID is passed to the constructor. On load,
' the person lookup and three cash-box lookups are bound first. Then the row, its Cari record and
' its CariHesapUrunler lines are read to fill three per-currency amounts, the address note and the
' sender details; a missing or already paid record disables saving. Editing any amount recomputes
' the total and balance. Saving validates the entries, asks for confirmation, and in one
' transaction inserts an Odemeler row with its OdemeDetaylari lines and links it back to the
' CariHesaplar row, then prints and refreshes other open forms. CariID, CariAdres_ID, UrunID and
' OdemeID are filled during load and read later by the save and list buttons, so load must run
' first.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class PaymentEntryForm
    ''' <summary>
    ''' Key of the CariHesaplar row this form works on. It is set once in the constructor and used
    ''' by every load and save query.
    ''' </summary>
    Dim IrsaliyeID As Integer
    Dim UrunID As Integer = 0
    Dim Sorgu As String
    Dim CariID As Integer
    Dim CariAdres_ID As Integer
    ''' <summary>
    ''' Nonzero means the CariHesaplar row already has a payment. After a successful save it takes
    ''' the new payment ID, and at the end of each save click it decides whether the Save button is
    ''' re-enabled.
    ''' </summary>
    Dim OdemeID As Integer
    Dim ToplamTutar As Integer
    Dim oku As SqlDataReader
    Dim dt As DataTable
    Dim dr As DataRow
    ''' <summary>
    ''' ID of the Odemeler row returned by SCOPE_IDENTITY in Irsaliyegeckaydet. The save click reads
    ''' it for the status update and for printing.
    ''' </summary>
    Dim NewID As Integer

    Sub New(ByVal Irsaliye_ID As Integer)
        InitializeComponent()
        IrsaliyeID = Irsaliye_ID
    End Sub

    ''' <summary>
    ''' The lookups are bound before the record is read because CariBilgileriGetir later reads
    ''' CategoryLookUp.EditValue. The Finally block means the form is translated even when loading
    ''' fails.
    ''' </summary>
    Private Sub PaymentEntryForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            GiresSeperDovizAyarla()
            CariBilgileriGetir()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Each lookup step is a guard. If a record is missing or unusable, a message is shown, Save is
    ''' disabled and the remaining steps are skipped, so the sender fields and the counter stay
    ''' unfilled.
    ''' </summary>
    Private Sub CariBilgileriGetir()
        Try
            DateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
            ReferenceEdit.EditValue = AppHelper.GetTimeOfDayText()
            Try
                ' Only the first row is read. If the query throws, all four values are reset to 0,
                ' and the CariID check below then treats the record as not found.
                Sorgu = "select * From CariHesaplar where ID=" & IrsaliyeID.ToString
                oku = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Sorgu, True)
                If oku.HasRows Then
                    oku.Read()
                    CariID = oku("CariID")
                    CariAdres_ID = oku("AdresID")
                    OdemeID = oku("OdemeID")
                    ToplamTutar = oku("ToplamTutar")
                End If
            Catch
                CariID = 0
                CariAdres_ID = 0
                OdemeID = 0
                ToplamTutar = 0
            Finally
                If oku IsNot Nothing Then oku.Close()
            End Try
            If CariID = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Böyle Bir Sevk Kaydı Bulunamadı..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Exit Sub
            End If
            ' A row that already has a payment cannot be paid again, so the form stays read-only.
            If OdemeID > 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Ödeme Yapılmış Olan Sevk Silinemez ? !..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Exit Sub
            End If
            Try
                Sorgu = "select * From Cari where ID=" & CariID.ToString
                oku = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Sorgu, True)
                If oku.HasRows Then
                    oku.Read()
                    UrunID = oku("UrunID")
                    ' ProjectTotalEdit holds the expected total that GiresSeperKontrol later
                    ' compares with the entered total. For example, a value of -150.456 becomes
                    ' 150.46.
                    ProjectTotalEdit.EditValue = Math.Round(Math.Abs(oku("ParaBirimID")), 2, MidpointRounding.AwayFromZero)
                End If
            Catch
                UrunID = 0
                ProjectTotalEdit.EditValue = 0
            Finally
                If oku IsNot Nothing Then oku.Close()
            End Try

            ' UrunID is 0 when the Cari row is missing, its read failed, or it stores 0. A zero
            ' would also make AdminVerginoGetir skip its query.
            If UrunID = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Müşteri Tanımı Hatalı Bir Döviz Cinsine Sahip..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Exit Sub
            End If

            Try
                Sorgu = "select * from CariHesapUrunler where IrsaliyeID=" & IrsaliyeID.ToString
                dt = DataAccess.FillDataTable(Sorgu, "CariHesapUrunler", DataAccess.Connection)
                If dt IsNot Nothing Then
                    ' Each line goes to the amount editor for its currency. If several lines share
                    ' a currency, the last one read sets that editor's value, because values are
                    ' assigned, not added.
                    For Each dr As DataRow In dt.Rows
                        Doviz(dr("ParaBirimID"), dr("NetAlisFiyati"))
                    Next
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Böyle Bir Sevk Kaydı Bulunamadı..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    SaveButton.Enabled = False
                    Exit Sub
                End If
            Catch
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Böyle Bir Sevk Kaydı Bulunamadı..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Exit Sub
            End Try

            ' The delivery address is added under a translated heading with a blank line between
            ' them.
            Sorgu = "select Adres,CariAdresleri.ID from CariAdresleri inner join CariHesaplar on CariAdresleri.CariID=CariHesaplar.CariID where CariHesaplar.ID='" & IrsaliyeID.ToString & "'"
            NotesMemo.Text = TranslationModule.Translate("Siparişin Sevk Edileceği Adres Bilgileri") & vbCrLf & vbCrLf & DataAccess.QueryStringOnConnection(Sorgu, DataAccess.Connection)

            ' The lookup uses the person chosen in CategoryLookUp, which GiresSeperDovizAyarla
            ' restored earlier. The label shows the returned number plus 1.
            Sorgu = "select top 1 YetkiliTel from Cari where ID='" & CategoryLookUp.EditValue.ToString & "' order by Cari.ID desc"
            CounterLabel.Text = CStr(DataAccess.QueryIntOnConnection(Sorgu, DataAccess.Connection, 30) + 1)

            AdminVerginoGetir()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' The row's currency is compared with the three configured currency settings in order, and
    ''' only the first match is used. A setting that is missing reads as 0. A currency that matches
    ''' none of them leaves every editor unchanged. For example, if ParaBirimTips1 is 2, a line with
    ''' currency 2 and price 12.345 sets SubItemAmountEdit to 12.35.
    ''' </summary>
    Private Sub Doviz(ByVal Para_ID As Integer, Fiyat As Decimal)
        Try
            If Para_ID = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("ParaBirimTips0", 0))) Then
                PaymentEdit.EditValue = Math.Round(Fiyat, 2, MidpointRounding.AwayFromZero)
            ElseIf Para_ID = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("ParaBirimTips1", 0))) Then
                SubItemAmountEdit.EditValue = Math.Round(Fiyat, 2, MidpointRounding.AwayFromZero)
            ElseIf Para_ID = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("ParaBirimTips2", 0))) Then
                ItemAmountEdit.EditValue = Math.Round(Fiyat, 2, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Each lookup's Tag holds the text BindLookUpFromFile receives as its missing-information
    ''' message. CategoryLookUp gets its saved value right after binding, while the three cash boxes
    ''' are all bound before their saved values are applied.
    ''' </summary>
    Private Sub GiresSeperDovizAyarla()
        Try
            CategoryLookUp.Tag = "Personel" & DataAccess.FormatLabelText("Personel", String.Empty, False) & " : Eksik Bilgi.."
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), "Dikkat?", "Hata !..", String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(CategoryLookUp, "Giriş Seper")

            ProjectLookUp.Tag = "Kasa" & DataAccess.FormatLabelText("Kasa", String.Empty, False) & " : Eksik Bilgi.."
            GridHelper.BindLookUpFromFile(ProjectLookUp, CStr(ProjectLookUp.Tag), "Dikkat?", "Hata !..", String.Empty, False, 12)

            SubItemLookUp.Tag = "Kasa" & DataAccess.FormatLabelText("Kasa", String.Empty, False) & " : Eksik Bilgi.."
            GridHelper.BindLookUpFromFile(SubItemLookUp, CStr(SubItemLookUp.Tag), "Dikkat?", "Hata !..", String.Empty, False, 12)

            ItemLookUp.Tag = "Kasa" & DataAccess.FormatLabelText("Kasa", String.Empty, False) & " : Eksik Bilgi.."
            GridHelper.BindLookUpFromFile(ItemLookUp, CStr(ItemLookUp.Tag), "Dikkat?", "Hata !..", String.Empty, False, 12)

            GridHelper.ApplySavedLookUpValue(ProjectLookUp, "Gideş Seper")
            GridHelper.ApplySavedLookUpValue(SubItemLookUp, "Kasa 2")
            GridHelper.ApplySavedLookUpValue(ItemLookUp, "Kasa 3")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the sender details from the Irsaliye row whose ID equals UrunID. Whichever branch
    ''' runs, including the early Exit Sub, the Finally block closes the reader and recomputes the
    ''' balance as AmountEdit minus TotalEdit.
    ''' </summary>
    Private Sub AdminVerginoGetir()
        Dim oku1 As SqlClient.SqlDataReader = Nothing
        Try
            If UrunID > 0 Then
                ' BuildQualifiedPath is given each column with a fallback expression: empty text
                ' for name fields and 0 for numeric ones.
                Sorgu = "select " & DataAccess.BuildQualifiedPath("Gonderen_Unvan", "''") & " as Gonderen_Unvan," & DataAccess.BuildQualifiedPath("Gonderen_VergiNo", "0") & " as Gonderen_VergiNo," & DataAccess.BuildQualifiedPath("Gonderen_VergiDairesi", "0") & " as Gonderen_VergiDairesi," & DataAccess.BuildQualifiedPath("Gonderen_Telefon", "''") & " as Gonderen_Telefon," & DataAccess.BuildQualifiedPath("Gonderen_Fax", "0") & " as Gonderen_Fax," & DataAccess.BuildQualifiedPath("Gonderen_Adi", "''") & " as Gonderen_Adi," & DataAccess.BuildQualifiedPath("Gonderen_Adres", "''") & " as Gonderen_Adres," & DataAccess.BuildQualifiedPath("Gonderen_Ilce", "''") & " as Gonderen_Ilce," & DataAccess.BuildQualifiedPath("Gonderen_Ulke", "''") & " as Gonderen_Ulke," & DataAccess.BuildQualifiedPath("Gonderen_Il", "''") & " as Gonderen_Il From Irsaliye Where ID='" & UrunID.ToString & "'"
                oku1 = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Sorgu, True)
                If oku1.HasRows Then
                    oku1.Read()
                    ' A value that cannot be assigned, such as a database null, stops the
                    ' remaining assignments. Only an alert is shown, and the editors filled so far
                    ' keep their values.
                    Try
                        CodeEdit.Text = oku1("Gonderen_Unvan")
                        NumberEdit.Text = oku1("Gonderen_Telefon")
                        FaxEdit.Text = oku1("Gonderen_Fax")
                        TitleEdit.Text = oku1("Gonderen_Adi")
                        AddressEdit.Text = oku1("Gonderen_Adres")
                        TrailingEdit.Text = oku1("Gonderen_Il")
                        NumberEdit.Tag = oku1("Gonderen_VergiNo")
                        AmountEdit.EditValue = oku1("Gonderen_VergiDairesi")
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Firma Giriş Bilgileri Hatalı ! ! !"), 10000)
                    End Try
                Else
                    CodeEdit.Text = String.Empty
                    NumberEdit.Text = String.Empty
                    FaxEdit.Text = String.Empty
                    TitleEdit.Text = String.Empty
                    AddressEdit.Text = String.Empty
                    TrailingEdit.Text = String.Empty
                    ' The Tag holds an error text instead of a tax number, so a reader of
                    ' NumberEdit.Tag can tell that the sender data was not found.
                    NumberEdit.Tag = "Firma Giriş Bilgileri Hatalı ! ! !"
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Firma Giriş Bilgileri Hatalı..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                oku1.Close()
                oku1 = Nothing
            Else
                NumberEdit.Text = String.Empty
                FaxEdit.Text = String.Empty
                TitleEdit.Text = String.Empty
                AddressEdit.Text = String.Empty
                TrailingEdit.Text = String.Empty
                NumberEdit.Tag = "Firma Giriş Bilgileri Hatalı ! ! !"
                AmountEdit.EditValue = 0.0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If oku1 IsNot Nothing Then oku1.Close()
            BalanceEdit.EditValue = AmountEdit.EditValue - TotalEdit.EditValue
        End Try
    End Sub
    ''' <summary>
    ''' Save is disabled at once so a second click cannot start another save. On success the form
    ''' closes only when the grid form is open, and the entry editor is switched to this record when
    ''' it exists.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            SaveButton.Enabled = False
            If Irsaliyegeckaydet() = True Then
                OdemeID = NewID
                PostingService.UpdatePostingStatus(IrsaliyeID, 14)
                ReportContext.PrintState.PrintRecord(Me, NewID, False, True, True, True, True)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then
                    ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                    Me.Close()
                End If
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then
                    ServiceRegistry.GetEntryEditorForm3().SetMode(IrsaliyeID)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' After a successful save OdemeID is nonzero, so the button stays disabled. After a
            ' failed or cancelled save it is re-enabled only if the record had no payment at load.
            SaveButton.Enabled = (OdemeID = 0)
        End Try
    End Sub
    ''' <summary>
    ''' The checks run in this order, and the first failure shows its message and returns False. For
    ''' example, with amounts 100, 0 and 50, ProjectLookUp and ItemLookUp must be valid and
    ''' ProjectTotalEdit must equal 150.
    ''' </summary>
    Private Function GiresSeperKontrol() As Boolean
        Try
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Görevli Kişi Seçilmedi..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' And does not short-circuit, so all three lookups are validated. The message appears
            ' only when none of them is valid.
            If GridHelper.ValidateLookUpEdit(ProjectLookUp, String.Empty, False, False) = False And GridHelper.ValidateLookUpEdit(SubItemLookUp, String.Empty, False, False) = False And GridHelper.ValidateLookUpEdit(ItemLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Ödeme Yapılacak Kasa Bilgisi Girilmemiş..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If PaymentEdit.EditValue > 0 And GridHelper.ValidateLookUpEdit(ProjectLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tutarıyla Birlikte Kasa Bilgisi Seçilmemiş..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If SubItemAmountEdit.EditValue > 0 And GridHelper.ValidateLookUpEdit(SubItemLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tutarıyla Birlikte Kasa Bilgisi Seçilmemiş..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If ItemAmountEdit.EditValue > 0 And GridHelper.ValidateLookUpEdit(ItemLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tutarıyla Birlikte Kasa Bilgisi Seçilmemiş..."), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If TotalEdit.EditValue = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sevk Bilgisi Girilmemiş ! ! !"), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Else
                ' The entered total must exactly match the expected total read from the Cari
                ' record at load.
                If ProjectTotalEdit.EditValue <> TotalEdit.EditValue Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Girilen Giriş Sevk Paketlerinin Adetinde Sıkıntı Var ! ! !"), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If
            GiresSeperKontrol = True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            GiresSeperKontrol = False
        End Try
    End Function

    ''' <summary>
    ''' All database writes share one connection and one transaction and are committed together or
    ''' rolled back together. It returns True only after the commit and the steps that follow it
    ''' succeed.
    ''' </summary>
    Private Function Irsaliyegeckaydet() As Boolean
        Dim scom As SqlClient.SqlCommand
        Dim cname, cdeger As String
        Dim con As SqlClient.SqlConnection
        Dim ts As SqlClient.SqlTransaction
        Try
            ' When MainMenuHelper.SentinelValue has this value, the save is refused before
            ' validation or any database work.
            If MainMenuHelper.SentinelValue = 657893 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Program Kurma Hatası Var.. 45"), TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If GiresSeperKontrol() = False Then
                Return False
            End If
            ' Both No and Cancel abort the save. Only Yes continues.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("İrsaliyeyi Goverinize Kaydetmek Üzeresiniz, Emin misiniz ?"), TranslationModule.Translate("Uyarı..."), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
                Return False
            Else
                con = New SqlConnection(DataAccess.ConnectionString)
                scom = New SqlClient.SqlCommand

                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                ts = con.BeginTransaction
                scom.Connection = con
                scom.Transaction = ts
                Try
                    Dim Stok_Varis_Adet As Integer
                    Dim sonStokID As String = String.Empty
                    Stok_Varis_Adet = 0
                    ' Both queries filter StokDurumlari on the selected person with iptal=0. The
                    ' first gives the next sequence number (Sira) and the second gives the
                    ' StokDurumID for the new payment. If no row matches, Max returns NULL, the
                    ' integer conversion throws, and the catch rolls back.
                    Sorgu = "Select Max(ID)+1 From StokDurumlari where iptal=0 and StokID=@StokID"
                    scom.CommandText = Sorgu
                    scom.Parameters.Clear()
                    scom.Parameters.AddWithValue("@StokID", CategoryLookUp.EditValue)
                    Stok_Varis_Adet = scom.ExecuteScalar
                    Sorgu = "Select Max(ID) From StokDurumlari where iptal=0 and StokID=@StokID"
                    scom.CommandText = Sorgu
                    sonStokID = scom.ExecuteScalar

                    cname = "Insert Into Odemeler(UrunID,PersonelID,Tarih,BelgeNo,StokDurumID,Sira,Iptal"
                    ' The values list must match the column list in count and order.
                    ' AppendFieldToLists then adds the Aciklama column and the note text to both
                    ' lists before they are closed.
                    cdeger = UrunID.ToString & ",@PersonelID," & AppHelper.QuoteWithSuffix(DateEdit.Text, String.Empty) & ",@BelgeNo," & sonStokID & "," & Stok_Varis_Adet.ToString & ",0"
                    AppHelper.AppendFieldToLists(NotesMemo.Text, "Aciklama", cname, cdeger, True, False, False)
                    ' Both statements run in one batch, so ExecuteScalar returns the identity of
                    ' the Odemeler row just inserted.
                    Sorgu = cname & ") Values (" & cdeger & ");select Cast(SCOPE_IDENTITY() as int)"
                    scom.CommandText = Sorgu
                    scom.Parameters.Clear()
                    scom.Parameters.AddWithValue("@PersonelID", CategoryLookUp.EditValue)
                    scom.Parameters.AddWithValue("@BelgeNo", ReferenceEdit.Text)
                    NewID = scom.ExecuteScalar
                    scom.Parameters.Clear()
                    If NewID > 0 Then
                        ' A detail row is written only for a cash box whose lookup is valid and
                        ' whose amount is above 0. With amounts 100, 0 and 50, two rows are
                        ' inserted.
                        If GridHelper.ValidateLookUpEdit(ProjectLookUp, String.Empty, False, False) And PaymentEdit.EditValue > 0 Then
                            cname = "Insert Into OdemeDetaylari(OdemeID,KasaID,Tutar"
                            cdeger = NewID.ToString & ",@KasaID," & AppHelper.NormalizeDecimalPoint(CStr(PaymentEdit.EditValue))
                            Sorgu = cname & ") Values (" & cdeger & ")"
                            scom.CommandText = Sorgu
                            scom.Parameters.Clear()
                            scom.Parameters.AddWithValue("@KasaID", ProjectLookUp.EditValue)
                            scom.ExecuteNonQuery()
                            scom.Parameters.Clear()
                        End If
                        If GridHelper.ValidateLookUpEdit(SubItemLookUp, String.Empty, False, False) And SubItemAmountEdit.EditValue > 0 Then
                            cname = "Insert Into OdemeDetaylari(OdemeID,KasaID,Tutar"
                            cdeger = NewID.ToString & ",@KasaID," & AppHelper.NormalizeDecimalPoint(CStr(SubItemAmountEdit.EditValue))
                            Sorgu = cname & ") Values (" & cdeger & ")"
                            scom.CommandText = Sorgu
                            scom.Parameters.Clear()
                            scom.Parameters.AddWithValue("@KasaID", SubItemLookUp.EditValue)
                            scom.ExecuteNonQuery()
                            scom.Parameters.Clear()
                        End If
                        If GridHelper.ValidateLookUpEdit(ItemLookUp, String.Empty, False, False) And ItemAmountEdit.EditValue > 0 Then
                            cname = "Insert Into OdemeDetaylari(OdemeID,KasaID,Tutar"
                            cdeger = NewID.ToString & ",@KasaID," & AppHelper.NormalizeDecimalPoint(CStr(ItemAmountEdit.EditValue))
                            Sorgu = cname & ") Values (" & cdeger & ")"
                            scom.CommandText = Sorgu
                            scom.Parameters.Clear()
                            scom.Parameters.AddWithValue("@KasaID", ItemLookUp.EditValue)
                            scom.ExecuteNonQuery()
                            scom.Parameters.Clear()
                        End If
                        ' The header total is the sum of the detail rows just inserted, so in the
                        ' example above Tutar becomes 150.
                        Sorgu = "update Odemeler Set Tutar=(select Sum(Tutar) from OdemeDetaylari where OdemeID=" & NewID.ToString & ") where ID=(" & NewID.ToString & ")"
                        scom.CommandText = Sorgu
                        scom.ExecuteNonQuery()
                        ' Links the payment back to the CariHesaplar row. A later load then sees
                        ' OdemeID above 0 and blocks a second payment.
                        Sorgu = "update CariHesaplar Set OdemeID=" & NewID.ToString & " where ID=" & IrsaliyeID.ToString
                        scom.CommandText = Sorgu
                        scom.ExecuteNonQuery()
                    End If
                    ts.Commit()
                    ' These calls run after the commit. The payment is already stored when they
                    ' execute.
                    SalesReports.ProcessRecordCount(CInt(CategoryLookUp.EditValue))
                    GridHelper.ShowWarningNotice(String.Empty)
                    Irsaliyegeckaydet = True
                Catch ex As Exception
                    ts.Rollback()
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Dikkat?"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Irsaliyegeckaydet = False
                Finally
                    con.Close()
                End Try
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Irsaliyegeckaydet = False
        End Try
    End Function
    ''' <summary>
    ''' Uses the CariID read during load. A value of 0 means the record was not found, so only an
    ''' alert is shown.
    ''' </summary>
    Private Sub FirstListButton_Click(sender As Object, e As EventArgs) Handles FirstListButton.Click
        If CariID > 0 Then
            FormLauncher.OpenGridDetail(Me, CariID, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Cari Kaydı Bulunamadı..."), 10000)
        End If
    End Sub
    Private Sub SecondListButton_Click(sender As Object, e As EventArgs) Handles SecondListButton.Click
        If CariAdres_ID > 0 Then
            FormLauncher.OpenGridDetail(Me, CariAdres_ID, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Irsaliye Kaydı Bulunamadı..."), 10000)
        End If
    End Sub
    ''' <summary>
    ''' A zero amount is shown in red. Each change recomputes the total and balance.
    ''' </summary>
    Private Sub PaymentEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PaymentEdit.EditValueChanged
        If PaymentEdit.EditValue = 0 Then
            PaymentEdit.ForeColor = Color.Red
        Else
            PaymentEdit.ForeColor = Color.Black
        End If
        KdvHesapla()
    End Sub
    ''' <summary>
    ''' Total is the sum of the three amounts, and balance is AmountEdit minus that total. For
    ''' example, 100 + 0 + 50 gives 150, and an AmountEdit of 200 leaves a balance of 50. Errors,
    ''' such as editors with no value yet, are ignored, and the previous values stay.
    ''' </summary>
    Private Sub KdvHesapla()
        Try
            TotalEdit.EditValue = PaymentEdit.EditValue + SubItemAmountEdit.EditValue + ItemAmountEdit.EditValue
            BalanceEdit.EditValue = AmountEdit.EditValue - TotalEdit.EditValue
        Catch
        End Try
    End Sub
    Private Sub SubItemAmountEdit_EditValueChanged(sender As Object, e As EventArgs) Handles SubItemAmountEdit.EditValueChanged
        If SubItemAmountEdit.EditValue = 0 Then
            SubItemAmountEdit.ForeColor = Color.Red
        Else
            SubItemAmountEdit.ForeColor = Color.Black
        End If
        KdvHesapla()
    End Sub
    Private Sub ItemAmountEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ItemAmountEdit.EditValueChanged
        If ItemAmountEdit.EditValue = 0 Then
            ItemAmountEdit.ForeColor = Color.Red
        Else
            ItemAmountEdit.ForeColor = Color.Black
        End If
        KdvHesapla()
    End Sub
End Class
