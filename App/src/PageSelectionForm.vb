' A DevExpress form that transfers bonus points for a set of invoice numbers passed into its
' constructor. On load it checks the connection and a role flag, decrypts a stored phone value
' with the machine and user keys, resolves it to a firm id in mindx, and splits the invoice string
' into MList. The load handler also fills a lookup of account codes. BtnYukle_Click then reads the
' invoices' report rows through AtBileSrgu, builds a values tuple per row that begins with mindx
' and the chosen lookup id, and runs a batch in one transaction after a Yes confirmation.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class PageSelectionForm
    Sub New(Optional ByVal vfatno As String = "")
        ' Bu çağrı tasarımcı için bu çağrı gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra hiçbir şey ekleyin.
        mfatno = vfatno
    End Sub
    ''' <summary>
    ''' Raw invoice-number string from the constructor; an empty string makes Load close the form.
    ''' </summary>
    Dim mfatno As String
    ''' <summary>
    ''' Invoice numbers parsed from mfatno; AtBileSrgu turns them into the SQL IN list.
    ''' </summary>
    Dim MList() As String
    ''' <summary>
    ''' Firm id found by GetNoIndx; it is 0 when no firm matched or the lookup failed.
    ''' </summary>
    Dim mindx As Integer
    Private Sub PageSelectionForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If DataAccess.TestActiveConnection(False) = True Then
                ' A scalar of 0 closes the form before anything else is loaded.
                If DataAccess.ExecuteScalarFlag("select rol from accounts where usrname =''") = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Bu formu görüntülemeye yetkiniz bulunmamaktadır."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Return
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Yazılım ValdaNia tarafınıdan kullanıma kapatılmıştır."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
            End If

            Dim mseat As String = LicenseManager.ReadMachineKey()
            Dim mstat As String = LicenseManager.ReadUserKey()
            Dim mTelNo As String = DataAccess2.ExecuteStringQuery("Select gsm1 from firmalar", MainMenuHelper.DatabaseName, "", True)
            If mTelNo.Length > 0 Then
                ' The stored value is encrypted, and the machine and user keys read just above are
                ' passed as the decryption inputs, so both reads must happen first.
                mTelNo = AesCrypto.Decrypt(mTelNo, mseat, mstat, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                ButtonEdit2.Text = mTelNo
                mindx = GetNoIndx(mTelNo)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Müşteri listesinde istediğiniz kriterde müşteri yoktur."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            If mfatno.Length > 0 Then
                ' Quotes are stripped before splitting on commas, so "'A1','B2'" becomes
                ' {"A1","B2"} and the title then shows (2).
                MList = mfatno.ToString.Replace("'", String.Empty).Replace("')", String.Empty).Split(","c)
                Text = String.Format("{0}({1})", TranslationModule.Translate("Bonus Puan Aktar"), MList.Length)
                ' The query is kept in Tag and then passed to BindLookUpFromQuery; its id column
                ' is the value BtnYukle_Click reads as mOdeme.
                ButtonEdit1.Tag = "Select id,no,open_account_code from open_account_code where open_account_code_type_id=2 and active_passive=1 and firma_id =" & DataAccess.FormatLabelText("gAxFr", String.Empty, False) & " Order By open_account_code.id Desc"
                DataAccess.BindLookUpFromQuery(ButtonEdit1, CStr(ButtonEdit1.Tag), "id", "Btp.Konaklama", DataAccess.BuildConnectionString(12), String.Empty, False, 12)
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bağlı faturalar üzerinden bu işlem yapılmalıdır."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            BtnYukle.Enabled = True
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Function AtBileSrgu() As String
        ' With no invoices the list is the single literal '', so the IN clause still parses.
        Dim mInList As String = "''"
        If MList IsNot Nothing AndAlso MList.Length > 0 Then
            ' Each number is trimmed, has its quotes escaped and is wrapped in quotes, so {"A1","
            ' B2"} becomes 'A1','B2'.
            mInList = String.Join(",", Array.ConvertAll(MList, Function(x As String) "'" & AppHelper.EscapeQuotes(x.Trim()) & "'"))
        End If
        Return "SELECT no=fr.fbil_no,cid=fr.cari_kod ,titm=fr.titl,tip=fr.mukerrerkod,vno=fr.vno,teslimNo=fr.teslimNo,teslimat=fr.teslimat,kaynak=fr.kaynak,islem=fr.islem,puan=fr.puan,magazaNo=fr.magazaNo,kasiyerNo=fr.kasiyerNo,kasiyerAdSoyad=fr.kasiyerAdSoyad	from " & MainMenuHelper.EditionName & "fatura_rapor fr where fr.fbil_no in(" & mInList & ")"
    End Function
    Private Sub BtnYukle_Click(sender As Object, e As EventArgs) Handles BtnYukle.Click
        Try
            Dim mDt As New DataTable
            mDt = DataAccess2.FillDataTable(AtBileSrgu(), "")
            If mDt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Puan yüklenmeyecek faturalar listesinde faturalar belirtilmemiş."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim li As New List(Of String)
            Dim mOdeme, mPuanFatValu As String
            Dim adet As Integer
            ' When the lookup does not validate, the payment id falls back to "1".
            If GridHelper.ValidateLookUpEdit(ButtonEdit1, String.Empty, False, False) Then mOdeme = ButtonEdit1.EditValue.ToString Else mOdeme = "1"
            adet = 0
            mPuanFatValu = String.Empty
            For Each mR As DataRow In mDt.Rows
                ' Runs before the columns are read, because CStr throws on a DBNull value.
                DataAccess.FillNullColumnsWithDefaults(mR, False)
                Application.DoEvents()
                mPuanFatValu = "values"
                ' Text columns are escaped and quoted; numeric columns go through
                ' NormalizeDecimalPoint and stay unquoted. mindx and mOdeme lead every tuple.
                mPuanFatValu &= "(" & mindx.ToString & "," & mOdeme & ",'" &
                    AppHelper.EscapeQuotes(CStr(mR("no"))) & "','" &
                    AppHelper.EscapeQuotes(CStr(mR("cid"))) & "','" &
                    AppHelper.EscapeQuotes(CStr(mR("titm"))) & "','" &
                    AppHelper.EscapeQuotes(CStr(mR("vno"))) & "'," &
                    AppHelper.NormalizeDecimalPoint(CStr(mR("teslimNo"))) & "," &
                    AppHelper.NormalizeDecimalPoint(CStr(mR("teslimat"))) & "," &
                    AppHelper.NormalizeDecimalPoint(CStr(mR("kaynak"))) & "," &
                    AppHelper.NormalizeDecimalPoint(CStr(mR("islem"))) & "," &
                    AppHelper.NormalizeDecimalPoint(CStr(mR("puan"))) & "," &
                    AppHelper.NormalizeDecimalPoint(CStr(mR("magazaNo"))) & "," &
                    AppHelper.NormalizeDecimalPoint(CStr(mR("kasiyerNo"))) & ",'" &
                    AppHelper.EscapeQuotes(CStr(mR("kasiyerAdSoyad"))) & "')"
                adet += 1
            Next
            SplashScreenManager.CloseForm(False)
            ' The default button is No, and only Yes proceeds; No and Cancel leave the database
            ' untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Puan listesinde belirtilen faturalar hesaba yüklenecek,Emin misiniz ?"), TranslationModule.Translate("Bul Bu Yakala"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The batch runs in one transaction with an unspecified isolation level, and the
                ' success message appears only when the call returns True.
                If DataAccess.ExecuteBatchInTransaction(Me, li, 800, DataAccess.BuildConnectionString(12), Nothing, IsolationLevel.Unspecified) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Bonus Puanları Hesaba Aktarıldı"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Function GetNoIndx(aValu As String) As Integer
        Dim mIndx As Integer
        Try
            ' An empty value skips the query, shows an alert for ten seconds and returns 0.
            If aValu = String.Empty Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Müşteri listesinde istediğiniz kriterde müşteri yoktur."), 10000)
                mIndx = 0
                Return mIndx
            End If
            Dim dr As SqlClient.SqlDataReader
            Dim mCari As Integer = 0
            Dim slPrm As New List(Of SqlClient.SqlParameter)
            Dim mPrmtr0 As New SqlClient.SqlParameter
            mPrmtr0.ParameterName = "@CariKod"
            ' The parameter is a fixed-length ANSI string of size 7, which matches the width this
            ' query compares cari_kod against.
            mPrmtr0.DbType = DbType.AnsiStringFixedLength
            mPrmtr0.Size = 7
            mPrmtr0.Value = aValu
            slPrm.Add(mPrmtr0)
            dr = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), "select id from firmalar where firmalar.cari_kod=@CariKod", slPrm)
            Try
                ' Only the first matching row is read; when no row matches, mCari stays 0.
                If dr.HasRows Then
                    dr.Read()
                    mCari = CInt(dr("id"))
                End If
            Finally
                ' The reader is closed here even if the id conversion throws.
                dr.Close()
            End Try
            mIndx = mCari
        Catch ex As Exception
            ' When an error occurs the alert is shown, and mIndx keeps its default of 0 for the
            ' return below.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        Return mIndx
    End Function
End Class
