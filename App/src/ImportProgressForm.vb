' Checks the database on load, then reads an encrypted marketplace value from the settings table,
' decrypts it with the license keys and resolves it to a firm ID. The SKU list passed to the
' constructor is shared between load and the start button: load uses it to count products for the
' title, and the click uses it to select the products. The click builds one SQL statement per
' product and runs them all in a batched transaction only after the user confirms. Load must
' succeed first, because it sets the firm ID the statements use and enables the start button.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class ImportProgressForm

    ''' <summary>
    ''' Raw SKU list from the constructor, pasted verbatim into an SQL IN clause, so it must already
    ''' be quoted and comma-separated, e.g. 'A1','B2'.
    ''' </summary>
    Dim SelectedPlatform As String
    Dim MakeList As String()
    ''' <summary>
    ''' Firm ID resolved at load and written into every statement as ReferenceId; it is 0 when the
    ''' lookup finds nothing or fails.
    ''' </summary>
    Dim CiceksepetimerchantID As Integer
    ''' <summary>
    ''' The empty default makes load report that no list was found and close the form.
    ''' </summary>
    Public Sub New(Optional selectedList As String = "")
        InitializeComponent()
        SelectedPlatform = selectedList
    End Sub

    Private Sub frmDescription_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("TerVeri") = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Terra Verisi aktarılmadığı için girilen bilgiler kayıt ediliyor."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If

            Else
                XtraMessageBox.Show(TranslationModule.Translate("Veriler Eşleştirilmekle kapatılıyor."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
                Return
            End If
            ' The machine and user keys are decryption inputs, so the stored value only decrypts
            ' on a machine and user whose keys match those used to encrypt it.
            Dim genelMagazaId As String = LicenseManager.ReadMachineKey()
            Dim genelDepartmanId As String = LicenseManager.ReadUserKey()
            ' An empty result means no marketplace row was found, which leads to the error branch
            ' below.
            Dim storedValue As String = DataAccess2.ExecuteStringQuery("Firma_Marketplaces", MainMenuHelper.DatabaseName, "MarketPlaceName='Ciceksepeti'", True)

            If storedValue.Length > 0 Then
                storedValue = AesCrypto.Decrypt(storedValue, genelMagazaId, genelDepartmanId, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)

                tbAldığımız.Text = storedValue
                ' The decrypted value is both shown to the user and used as the lookup key for the
                ' firm ID.
                CiceksepetimerchantID = GetFirmId(storedValue)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Firma/Firma Pazar Yeri Seçimi Yapmadınız"), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            If SelectedPlatform.Length > 0 Then
                ' Strips quotes and ")" and splits on commas only to count items: "'A1','B2'"
                ' becomes "A1,B2", giving 2 for the title.
                MakeList = SelectedPlatform.ToString.Replace("'", String.Empty).Replace(")", String.Empty).Split(","c)
                Me.Text = String.Format("{0} {1} Kategori Id'si Alınacak", TranslationModule.Translate("Ürün Kodları"), MakeList.Length)
                ' The filter is stored in Tag so that the binding call on the next line can read
                ' it back.
                lookUpMarketPlaces.Tag = "Name Like '%" & DataAccess.FormatLabelText("%", String.Empty, False) & "%' and Aktif=1 and IDShow is null"
                DataAccess.BindLookUpFromQuery(lookUpMarketPlaces, CStr(lookUpMarketPlaces.Tag), "ID", "Name", DataAccess.BuildConnectionString(12), String.Empty, False, 12)

            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Ürün ve Pazar yeri Listesi Bulunamadı"), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            ' Reached only when the connection, marketplace and list checks all pass without
            ' closing the form.
            btnStart.Enabled = True
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally so the form is translated even when an early Return closes it.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' SelectedPlatform is inserted unchanged, so an empty list would yield "SKU in ()".
    ''' </summary>
    Private Function BuildProductFilter() As String
        Return " Where Aktif=1 and Edition='" & MainMenuHelper.EditionName & "' and SKU in (" & SelectedPlatform.ToString() & ")"
    End Function

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try

            Dim dtProducts As New DataTable
            dtProducts = DataAccess2.FillDataTable(BuildProductFilter(), "Barcode,SKU,Stok")
            If dtProducts Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Ürün listesi Bulunamadı"), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim rows As New List(Of String)
            Dim AttributeId As String
            ' Without a valid lookup selection, the literal NULL is embedded unquoted, so
            ' AttributeId is stored as SQL NULL.
            If GridHelper.ValidateLookUpEdit(lookUpMarketPlaces, String.Empty, False, False) Then
                AttributeId = lookUpMarketPlaces.EditValue.ToString()
            Else
                AttributeId = "NULL"
            End If

            Dim sayac As Integer = 0
            Dim sql As String = String.Empty
            Dim sql2 As String = String.Empty
            ' The maximum equals the row count, and each loop pass steps once, so the bar fills
            ' exactly when every row has been processed.
            With ProgressBarControl1.Properties
                .Maximum = dtProducts.Rows.Count
                .PercentView = False
                .Minimum = 0
            End With
            Me.ProgressBarControl1.EditValue = 0
            For Each dr As DataRow In dtProducts.Rows ' Loop over the rows.

                Me.ProgressBarControl1.PerformStep()
                Me.ProgressBarControl1.Update()

                ' Nulls are replaced first so that the string concatenation and decimal
                ' normalisation below always receive values.
                DataAccess.FillNullColumnsWithDefaults(dr, False)
                ' Lets the UI repaint the barcode label and progress bar during a long loop.
                Application.DoEvents()

                LabelControl8.Text = dr("Barcode")
                sql = "Insert into Ciceksepeti_Description(ReferenceId,AttributeId,SKU,ProductName,Barcode,CategoryName,Stok,ListPrice,SalesPrice,ItemWeight,PackageWeight,Vat,Desi,PackageDimensions)"
                ' Text columns go through EscapeQuotes inside quotes, and numeric columns go
                ' through NormalizeDecimalPoint unquoted, so the decimal separator suits SQL.
                sql &= " VALUES (" & CiceksepetimerchantID.ToString() & "," & AttributeId & ",'" & AppHelper.EscapeQuotes(dr("SKU")) & "','" & AppHelper.EscapeQuotes(dr("ProductName")) & "','" & AppHelper.EscapeQuotes(dr("Barcode")) & "','" & AppHelper.EscapeQuotes(dr("CategoryName")) & "'," & AppHelper.NormalizeDecimalPoint(dr("Stok")) & "," & AppHelper.NormalizeDecimalPoint(dr("ListPrice")) & "," & AppHelper.NormalizeDecimalPoint(dr("SalesPrice")) & "," & AppHelper.NormalizeDecimalPoint(dr("ItemWeight")) & "," & AppHelper.NormalizeDecimalPoint(dr("PackageWeight")) & "," & AppHelper.NormalizeDecimalPoint(dr("Vat")) & "," & AppHelper.NormalizeDecimalPoint(dr("Desi")) & ",'" & AppHelper.EscapeQuotes(dr("PackageDimensions")) & "')"
                ' When checked, a row with the same firm ID and SKU is updated, otherwise
                ' inserted; when unchecked, every run inserts again.
                If chKapat.Checked Then
                    sql2 = "IF EXISTS(SELECT ReferenceId FROM Ciceksepeti_Description WHERE ReferenceId=" & CiceksepetimerchantID.ToString() & " and SKU='" & AppHelper.EscapeQuotes(dr("SKU")) & "') UPDATE Ciceksepeti_Description SET AttributeId=" & AttributeId & ",ProductName='" & AppHelper.EscapeQuotes(dr("ProductName")) & "',Barcode='" & AppHelper.EscapeQuotes(dr("Barcode")) & "',CategoryName='" & AppHelper.EscapeQuotes(dr("CategoryName")) & "',Stok=" & AppHelper.NormalizeDecimalPoint(dr("Stok")) & ",ListPrice=" & AppHelper.NormalizeDecimalPoint(dr("ListPrice")) & ",SalesPrice=" & AppHelper.NormalizeDecimalPoint(dr("SalesPrice")) & ",ItemWeight=" & AppHelper.NormalizeDecimalPoint(dr("ItemWeight")) & ",PackageWeight=" & AppHelper.NormalizeDecimalPoint(dr("PackageWeight")) & ",Vat=" & AppHelper.NormalizeDecimalPoint(dr("Vat")) & ",Desi=" & AppHelper.NormalizeDecimalPoint(dr("Desi")) & ",PackageDimensions='" & AppHelper.EscapeQuotes(dr("PackageDimensions")) & "' WHERE ReferenceId=" & CiceksepetimerchantID.ToString() & " and SKU='" & AppHelper.EscapeQuotes(dr("SKU")) & "' ELSE " & sql
                    rows.Add(sql2)
                Else
                    rows.Add(sql)
                End If
                sayac += 1
            Next
            SplashScreenManager.CloseForm(False)

            ' Nothing has been written yet; the statements exist only in memory, and the default
            ' button is the second one, so pressing Enter does not import.
            If XtraMessageBox.Show(TranslationModule.Translate("Ürünler Aktarılsındı mı?"), TranslationModule.Translate("Sorgulama"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Runs the statements in batches of 800 inside one transaction, reusing the
                ' progress bar; the success message appears only when this returns True.
                If DataAccess.ExecuteBatchInTransaction(Me, rows, 800, DataAccess.BuildConnectionString(12), ProgressBarControl1, IsolationLevel.Unspecified) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("TerraItems Aktarıldı"), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the decrypted marketplace value to a firm ID, and returns 0 for an empty input, no
    ''' matching row, or any exception, because the Catch exits without an explicit Return.
    ''' </summary>
    Private Function GetFirmId(SKU As String) As Integer
        Try
            If SKU = String.Empty Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Firma/Firma Pazar Yeri Seçimi Yapmadınız"), 10000)
                Return 0
            End If
            Dim ID As Integer = 0
            Dim listSqlParameters As New List(Of SqlParameter)
            Dim sqlParameter As SqlParameter
            sqlParameter = New SqlParameter
            sqlParameter.ParameterName = "@SKU"
            sqlParameter.DbType = DbType.AnsiStringFixedLength
            ' The value is sent as a fixed-length ANSI string of 7 characters.
            sqlParameter.Size = 7
            sqlParameter.Value = SKU
            listSqlParameters.Add(sqlParameter)
            Dim drGet As SqlDataReader = DataAccess.ExecuteStoredProcedure(DataAccess.BuildConnectionString(12), "Select ID From Firmalar (nolock)", listSqlParameters)

            Try
                ' Only the first row is read if several match.
                If drGet.HasRows Then
                    drGet.Read()
                    ID = CInt(drGet("ID"))
                End If
            Finally
                ' The reader is closed even if reading or converting the ID throws, before the
                ' outer Catch shows the alert.
                drGet.Close()
            End Try
            Return ID
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Function
End Class
