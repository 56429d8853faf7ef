' Builds a per-product list of quantities still pending between two chosen demand references, then
' turns those pending quantities into a new stock-invoice demand document with detail lines.
' Loading binds three lookups and clears the Tag of the two picker buttons, and those Tag values
' act as the selected references. listele merges two grouped queries into an in-memory DataTable
' and binds it to the grid, and kaydet later reads that grid row by row, so saving depends on
' listele having run first. Every database step has two parallel paths chosen by
' DataAccess.IsDirty: SqlClient on DataAccess.ConnectionString, or OleDb on
' DataAccess2.ConnectionString with Access-style SQL such as Nz, DSum and #date# literals. Each
' save runs all its inserts and updates inside one transaction and commits them at the end.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataEntryForm
    Sub New()
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens RecordPickerForm3 as a modal dialog and passes PreviewButton itself along with the
    ''' caption, so the picker works against that button. listele refuses to run while
    ''' PreviewButton.Tag is still the empty string set in Load. A form shown with ShowDialog is
    ''' hidden rather than disposed when it closes, so the explicit Dispose afterwards releases it.
    ''' </summary>
    Private Sub verial(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Dim yaz As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PreviewButton, "Izgara Malzeme Adı", Nothing)
        Me.AddOwnedForm(yaz)
        yaz.ShowDialog()
        yaz.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the window bounds so that RestoreFormBounds in the Load handler can reapply them the
    ''' next time this form opens.
    ''' </summary>
    Private Sub AdvSalesPlan_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Checks the permission, restores the layout, resets both reference buttons and binds the
    ''' three lookups with their default selections. Any exception goes into a timed alert instead
    ''' of stopping the load, and the Finally block translates the form whether or not binding
    ''' succeeded.
    ''' </summary>
    Private Sub AdvSalesPlan_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature code 151 gates the form. When the check fails, the splash screen is closed
            ' first so that the error box is not hidden behind it, then the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(151, "Yetki kontrolünde hata oluştu..!") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Yetki kontrolünde hata oluştu..! Yetki Kodu=-") & 151 & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The values 750 and 660 are passed to RestoreFormBounds alongside the form, whose
            ' stored bounds come from SaveFormBounds in FormClosed.
            FormLauncher.RestoreFormBounds(Me, CShort(750), CShort(660))
            PreviewButton.Text = TranslationModule.Translate("Izgara Malzeme Adı") & "  ->"
            ' An empty Tag means no reference has been picked yet. listele tests for exactly
            ' String.Empty before it builds any query, so anything else placed here would let it
            ' run.
            PreviewButton.Tag = String.Empty
            PreviewButton.TabIndex = 1

            SimpleButton14.Text = TranslationModule.Translate("Izgara Malzeme Kodu") & "  ->"
            SimpleButton14.Tag = String.Empty
            SimpleButton14.TabIndex = 1

            ' The lookup's Tag holds its own SQL text, and the binding call reads it back from the
            ' Tag. The first alias comes from DataAccess.FormatLabelText, while the other two
            ' aliases are fixed.
            ItemLookup.Tag = "SELECT TB_SERVICE_PRODUCT.UrunId as [" & DataAccess.FormatLabelText("Urun İd", "Ürün İd", False) & "],TB_SERVICE_PRODUCT.UrunKodu as [Ürün Kodu],TB_SERVICE_PRODUCT.UrunAdi as [Ürün Adı] FROM TB_SERVICE_PRODUCT"
            GridHelper.BindSearchLookUpFromDatabase(ItemLookup, ItemLookup.Properties.View, CStr(ItemLookup.Tag), "Ürün İd", "Malzeme", String.Empty, True, True)
            NameLookup.Tag = "SELECT TB_DEPOT.DepoId as [" & DataAccess.FormatLabelText("Depo İd", String.Empty, False) & "],TB_DEPOT.DepoAdi as [Depo Adı] FROM TB_DEPOT"
            GridHelper.BindLookUpFromFile(NameLookup, CStr(NameLookup.Tag), "Ürün İd", "Ürün Kodu", String.Empty, False, CByte(12))
            ' The default selection comes from DataAccess2.GetIntByLookup. kaydet later turns this
            ' value into the account plan id and into ardemHesapId of the new header.
            NameLookup.EditValue = DataAccess2.GetIntByLookup("lookbaycord")
            TypeLookup.Tag = "Select TB_PURCHASE_WAYBILL_DEMAND.ardemId as 'PlaceId',TB_PURCHASE_WAYBILL_DEMAND.ardemBaslik as '" & TranslationModule.Translate("Başlık") & "',TB_PURCHASE_WAYBILL_DEMAND.ardemCreateDate as '" & TranslationModule.Translate("Oluşturulma Tarihi") & "',TB_CURROUNT.DovizIsareti as 'Doviz', ROUND(TB_PURCHASE_WAYBILL_DEMAND.ardemNetToplam,2) As '" & TranslationModule.Translate("Toplam Tutar") & "' from TB_PURCHASE_WAYBILL_DEMAND inner join TB_CURROUNT on TB_CURROUNT.DovizId=TB_PURCHASE_WAYBILL_DEMAND.ardemDovizId where ardemDurumNu=4"
            GridHelper.BindLookUpFromFile(TypeLookup, CStr(TypeLookup.Tag), "Ürün İd", "Ürün Kodu", String.Empty, False, CByte(12))
            ' Defaults to 2. paraBirimiTipiBelirle maps this to the STOCK_BEFORE_ADJUST_USD column
            ' when it picks the last price for each saved line.
            TypeLookup.EditValue = 2
            ' Preselects the smallest TB_PRODUCT.UrunId. kaydet converts this selection into
            ' bakiyeTipi, which it uses as the header's ardemCariId and to count TB_CARILER rows.
            ItemLookup.EditValue = DataAccess2.GetIntByLookup("Select MIN(TB_PRODUCT.UrunId) from TB_PRODUCT")

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally, so labels are translated even when permission or
            ' binding fails partway through.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as verial, but for SimpleButton14, whose Tag supplies the demand id for listele's
    ''' second query. Here the caption is translated before it reaches the picker.
    ''' </summary>
    Private Sub veri(sender As Object, e As EventArgs) Handles SimpleButton14.Click
        Dim yaz As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, SimpleButton14, TranslationModule.Translate("Izgara Malzeme Kodu"), Nothing)
        Me.AddOwnedForm(yaz)

        yaz.ShowDialog()
        yaz.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the grid in two passes. The first pass sums approved demand quantities per product
    ''' for the PreviewButton reference. The second pass sums matching contract quantities per
    ''' product for the SimpleButton14 reference and subtracts them. The grid is rebound only when
    ''' both passes return rows.
    ''' </summary>
    Private Sub listele(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' Both readers are declared outside the Try block so that the Finally block can close
        ' whichever one is still open after an early Exit Sub or an exception.
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim sqldr As OleDb.OleDbDataReader = Nothing
        Try
            ' Both references must be chosen, and each missing one gets its own message. Exit Sub
            ' here still runs the Finally block, which closes the splash screen even though it has
            ' not been shown yet.
            If PreviewButton.Tag = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Ürün Adı İçin Bir Referans seçiniz.!"), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If SimpleButton14.Tag = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("Lütfen Ürün Kodu İçin Bir Referans seçiniz.!"), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Opened once here and closed in the Finally block on every exit path. The explicit
            ' CloseForm calls before message boxes only make sure the box is not covered by the
            ' splash screen.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim tablo As DataTable
            Dim dRowYeni As DataRow
            Dim eksikSayisi As Integer
            Dim sqll As String
            Dim hata As String = String.Empty
            ' The in-memory table keeps one row per product. Its decimal columns hold the ordered,
            ' the linked and the pending quantities that the grid, the footers and kaydet read by
            ' name.
            tablo = New DataTable
            tablo.TableName = "Urunop"
            DataAccess.AddIntColumn(tablo, "Ürün İd", -1, False, 0, False)
            DataAccess.AddStringColumn(tablo, "Depo İsmi", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tablo, "Depo Kodu", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(tablo, "Toplam Sipariş Miktar", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(tablo, "Bağlantı Onaylanmış Miktar", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(tablo, "Bekleyen Miktar", True, String.Empty, Decimal.Zero, -1)
            ' Keying on "Ürün İd" lets the second pass match rows with Rows.Find. A second row
            ' with the same product id would raise a constraint error on Add, which lands in the
            ' Catch block.
            tablo.PrimaryKey = New DataColumn() {tablo.Columns("Ürün İd")}
            ' Only detail lines with trsfDetOnayDurumu = 1 for the selected demand are summed,
            ' grouped per product. sayiDegeri turns the button Tag into an invariant-culture
            ' number, so a non-numeric Tag throws and is shown as an error.
            sqll = "SELECT TB_PRODUCT.UrunId AS 'Ürün İd', TB_PRODUCT.UrunAdi AS 'Depo Ismi', TB_PRODUCT.UrunKodu AS 'Depo Kodu', SUM(TB_PURCHASER_DEMAND_DETAIL.trsfDetMiktar) AS 'Toplam Sipariş Miktar' FROM TB_PURCHASER_DEMAND_DETAIL INNER JOIN TB_PRODUCT ON TB_PURCHASER_DEMAND_DETAIL.trsfDetProductId = TB_PRODUCT.UrunId WHERE TB_PURCHASER_DEMAND_DETAIL.trsfDetOnayDurumu = 1 AND TB_PURCHASER_DEMAND_DETAIL.trsfDetDemandTrfId = " & sayiDegeri(PreviewButton.Tag) & " GROUP BY TB_PRODUCT.UrunId, TB_PRODUCT.UrunAdi, TB_PRODUCT.UrunKodu"
            ' DataAccess.IsDirty selects the SqlClient path. Otherwise the same SQL text runs
            ' through DataAccess2 on OleDb.
            If DataAccess.IsDirty Then
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqll, True)
                ' If the first query finds nothing, the method shows "Kayıt Bulunamadı." and
                ' returns, and the grid keeps whatever it showed before.
                If dr.HasRows Then
                    Dim sayac As Integer = 0
                    Do While dr.Read
                        dRowYeni = tablo.NewRow()
                        sayac += 1
                        dRowYeni("Ürün İd") = dr.Item("Ürün İd")
                        ' The SQL alias is spelled "Depo Ismi" with a plain I, while the table
                        ' column is "Depo İsmi". The reader must be read by the alias spelling.
                        dRowYeni("Depo İsmi") = dr.Item("Depo Ismi")
                        dRowYeni("Depo Kodu") = dr.Item("Depo Kodu")
                        dRowYeni("Toplam Sipariş Miktar") = dr.Item("Toplam Sipariş Miktar")
                        dRowYeni("Bağlantı Onaylanmış Miktar") = 0
                        ' Pending starts equal to the full ordered quantity. If the second pass
                        ' has no match for a product, its pending amount stays at that total.
                        dRowYeni("Bekleyen Miktar") = dr.Item("Toplam Sipariş Miktar")
                        tablo.Rows.Add(dRowYeni)
                    Loop
                Else
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Kayıt Bulunamadı."), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                dr.Close()
                dr = Nothing

                ' Sums TB_SERVICE_CONTRACT_MANAGEMENT quantities with emriDetYoner = 3 for the
                ' second reference, grouped per product, so it can be subtracted from the first
                ' pass.
                sqll = "SELECT TB_PRODUCT.UrunId AS 'Ürün İd', TB_PRODUCT.UrunKodu AS 'Depo Kodu', SUM(TB_SERVICE_CONTRACT_MANAGEMENT.emriDetMiktar) AS 'Bağlantı Onaylanmış Miktar' FROM TB_SERVICE_CONTRACT_MANAGEMENT INNER JOIN TB_PRODUCT ON TB_PRODUCT.UrunId = TB_SERVICE_CONTRACT_MANAGEMENT.emriDetProductId WHERE TB_SERVICE_CONTRACT_MANAGEMENT.emriDetYoner = 3 AND TB_SERVICE_CONTRACT_MANAGEMENT.emriDetDemandTrfId = " & sayiDegeri(SimpleButton14.Tag) & " GROUP BY TB_PRODUCT.UrunId, TB_PRODUCT.UrunAdi, TB_PRODUCT.UrunKodu"
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqll, True)
                If dr.HasRows Then
                    eksikSayisi = 0
                    Do While dr.Read
                        ' Rows are matched on the primary key. A product that appears only in this
                        ' second result has no row to update, and it is counted as missing instead
                        ' of being added.
                        Dim drowt As DataRow = tablo.Rows.Find(dr.Item("Ürün İd"))
                        If drowt Is Nothing Then
                            eksikSayisi += 1
                            ' Missing products build a numbered list of their codes. For example,
                            ' two unmatched codes A1 and B2 give "1- A1" and "2- B2" on separate
                            ' lines, with eksikSayisi = 2.
                            hata += eksikSayisi.ToString & "- " & dr.Item("Depo Kodu") & vbNewLine
                        Else
                            drowt("Bağlantı Onaylanmış Miktar") = dr.Item("Bağlantı Onaylanmış Miktar")
                            ' Pending equals ordered minus linked. For example, 10 ordered and 4
                            ' linked give 6 pending. The result can go below zero when more is
                            ' linked than was ordered.
                            drowt("Bekleyen Miktar") = drowt("Toplam Sipariş Miktar") - drowt("Bağlantı Onaylanmış Miktar")
                        End If
                    Loop
                Else
                    ' An empty second result also returns before binding, so rows already loaded
                    ' in the first pass are never shown.
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Kayıt Bulunamadı."), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                dr.Close()
                dr = Nothing
            Else
                ' The OleDb path repeats both passes with identical logic and reuses the same SQL
                ' text built above. Only the reader type and the connection differ.
                sqldr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqll, True)
                If sqldr.HasRows Then
                    Dim sayac As Integer = 0
                    Do While sqldr.Read
                        dRowYeni = tablo.NewRow()
                        sayac += 1
                        dRowYeni("Ürün İd") = sqldr.Item("Ürün İd")
                        dRowYeni("Depo İsmi") = sqldr.Item("Depo Ismi")
                        dRowYeni("Depo Kodu") = sqldr.Item("Depo Kodu")
                        dRowYeni("Toplam Sipariş Miktar") = sqldr.Item("Toplam Sipariş Miktar")
                        dRowYeni("Bağlantı Onaylanmış Miktar") = 0
                        dRowYeni("Bekleyen Miktar") = sqldr.Item("Toplam Sipariş Miktar")
                        tablo.Rows.Add(dRowYeni)
                    Loop
                Else
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Kayıt Bulunamadı."), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                sqldr.Close()
                sqldr = Nothing

                sqll = "SELECT TB_PRODUCT.UrunId AS 'Ürün İd', TB_PRODUCT.UrunKodu AS 'Depo Kodu', SUM(TB_SERVICE_CONTRACT_MANAGEMENT.emriDetMiktar) AS 'Bağlantı Onaylanmış Miktar' FROM TB_SERVICE_CONTRACT_MANAGEMENT INNER JOIN TB_PRODUCT ON TB_PRODUCT.UrunId = TB_SERVICE_CONTRACT_MANAGEMENT.emriDetProductId WHERE TB_SERVICE_CONTRACT_MANAGEMENT.emriDetYoner = 3 AND TB_SERVICE_CONTRACT_MANAGEMENT.emriDetDemandTrfId = " & sayiDegeri(SimpleButton14.Tag) & " GROUP BY TB_PRODUCT.UrunId, TB_PRODUCT.UrunAdi, TB_PRODUCT.UrunKodu"
                sqldr = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqll, True)
                If sqldr.HasRows Then
                    eksikSayisi = 0
                    Do While sqldr.Read
                        Dim drowt As DataRow = tablo.Rows.Find(sqldr.Item("Ürün İd"))
                        If drowt Is Nothing Then
                            eksikSayisi += 1
                            hata += eksikSayisi.ToString & "- " & sqldr.Item("Depo Kodu") & vbNewLine
                        Else
                            drowt("Bağlantı Onaylanmış Miktar") = sqldr.Item("Bağlantı Onaylanmış Miktar")
                            drowt("Bekleyen Miktar") = drowt("Toplam Sipariş Miktar") - drowt("Bağlantı Onaylanmış Miktar")
                        End If
                    Loop
                Else
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Kayıt Bulunamadı."), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                sqldr.Close()
                sqldr = Nothing
            End If

            ' Binding happens only after both passes succeed. tabloayar runs afterwards because
            ' the grid columns it formats exist only once a data source is set.
            DataGrid.DataSource = tablo
            tabloayar()

            ' Unmatched products do not block the result. The grid is already bound, and the list
            ' collected in hata is appended under the translated summary message.
            If eksikSayisi > 0 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Bu kriterlerde Bekleyen Bağlantı Edilmemiş Miktar=-{0}<=>Kayıt bulunmadığı için Bekleyen Bağlantı Edilmemiş Liste getirilemedi.=-"), eksikSayisi) & vbNewLine & hata, TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes any reader still open after an early exit or an exception. The normal paths
            ' have already closed the readers and set them to Nothing, so they are skipped here.
            If dr IsNot Nothing Then dr.Close()
            If sqldr IsNot Nothing Then sqldr.Close()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Parses any value as an invariant-culture decimal and prints it back in invariant form, so
    ''' the text spliced into SQL always uses a dot. For example, "12" gives "12", "1.50" keeps its
    ''' scale as "1.50", and "1E3" gives "1000". Nothing or non-numeric text throws, and the
    ''' caller's Catch block handles it.
    ''' </summary>
    Private Shared Function sayiDegeri(deger As Object) As String
        Return Decimal.Parse(Convert.ToString(deger, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Formats the freshly bound grid: it hides the id column, sets column widths, applies
    ''' FormLauncher.UnitPrecision decimals to the three quantity columns and adds a footer summary
    ''' to each. Errors are ignored, but column translation in the Finally block always runs.
    ''' </summary>
    Private Sub tabloayar()
        Try
            DataView.Columns("Ürün İd").Visible = False
            DataView.Columns("Depo İsmi").Width = 80
            DataView.Columns("Depo Kodu").Width = 300
            DataView.Columns("Toplam Sipariş Miktar").Width = 100
            DataView.Columns("Bağlantı Onaylanmış Miktar").Width = 100
            DataView.Columns("Bekleyen Miktar").Width = 100
            ' The quantity columns use FormLauncher.UnitPrecision rather than a fixed number of
            ' digits, so the display follows the application-wide unit precision.
            GridHelper.FormatNumericColumnDecimals(DataView, "Toplam Sipariş Miktar", FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(DataView, "Bağlantı Onaylanmış Miktar", FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(DataView, "Bekleyen Miktar", FormLauncher.UnitPrecision)

            GridHelper.AddFooterSummary(DataView, "Toplam Sipariş Miktar", String.Empty, CByte(2))
            GridHelper.AddFooterSummary(DataView, "Bağlantı Onaylanmış Miktar", String.Empty, CByte(2))
            GridHelper.AddFooterSummary(DataView, "Bekleyen Miktar", String.Empty, CByte(2))

        Catch
        Finally
            TranslationModule.TranslateGridColumns(DataView)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the row indicator text with a 1-based row number, so row handle 0 shows "1".
    ''' Negative handles, which the grid uses for rows that are not data rows, keep their default
    ''' indicator.
    ''' </summary>
    Private Sub gridv1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles DataView.CustomDrawRowIndicator
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender

        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' Previews the view as currently displayed, including its column widths and footer summaries
    ''' from tabloayar.
    ''' </summary>
    Private Sub yazd(sender As Object, e As EventArgs) Handles PrintButton.Click
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order: NameLookup, then TypeLookup, then ItemLookup, then grid
    ''' rows. Only the first failure is reported, and the function returns False. Any exception also
    ''' counts as a failure, so kaydet never proceeds on an unexpected error here.
    ''' </summary>
    Private Function zorunluBilgiKontrolu() As Boolean
        Try
            If GridHelper.ValidateLookUpEdit(NameLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Kategori Eksik '!"), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            ElseIf GridHelper.ValidateLookUpEdit(TypeLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Stano b. Seçilmemiş.!"), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            ElseIf GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Kamestasyonu eksik.!"), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            ElseIf DataView.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Kayıt Bulunamadıu.!"), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Picks which TB_WAYBILL_DETAIL price column kaydet reads as a product's last price: 1 selects
    ''' NET, 2 selects USD and 3 selects EUR. Any other value, including the Load default of 2,
    ''' selects USD. An exception while comparing falls back to NET.
    ''' </summary>
    Private Function paraBirimiTipiBelirle() As String
        Try
            Select Case TypeLookup.EditValue
                Case 1
                    Return "STOCK_BEFORE_ADJUST_NET"
                Case 2
                    Return "STOCK_BEFORE_ADJUST_USD"
                Case 3
                    Return "STOCK_BEFORE_ADJUST_EUR"
                Case Else
                    Return "STOCK_BEFORE_ADJUST_USD"
            End Select
        Catch
            Return "STOCK_BEFORE_ADJUST_NET"
        End Try
    End Function

    ''' <summary>
    ''' Turns the pending quantities in the grid into a TB_SERVICE_STOCK_INVOICE_DEMAND header plus
    ''' one detail line per product with a positive pending amount. It then fills in totals, status
    ''' and approval fields and commits everything in one transaction. On success it opens the new
    ''' document through FormLauncher.OpenGridDetail.
    ''' </summary>
    Private Sub kaydet(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        Try
            If zorunluBilgiKontrolu() = False Then Exit Sub
            ' The save is refused when FormLauncher.CodeChars(1) reads as "False". Further down,
            ' the value "True" decides whether the approval fields are filled.
            If CStr(FormLauncher.CodeChars(1)) = "False" Then
                XtraMessageBox.Show(TranslationModule.Translate("Kayıt yapmaya yetkiniz yoktur."), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The default button is No, and only Yes continues. No and Cancel leave without
            ' touching the database.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Listede {0} kayıt var ancak Malzeme Çıkış olacak kayıt sayısı bu değildir Malzeme Çıkış işlemini yapmak istiyor musunuz.?"), DataView.DataRowCount), TranslationModule.Translate("Onay"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim bakiyeSql As String
                Dim sqlgon As String
                Dim sqlinew As Integer
                Dim birimFiyat As Decimal
                Dim urunAdi As String
                Dim birimId As Integer
                Dim maliyetBedel, netTutar, maliyetKDV As Decimal
                Dim hesapTipiAnaTransfer, hesapTipi As Boolean
                Dim hesapplanToAdi As String
                Dim belgeId, hesapplanToId As Integer
                Dim sonFiyat, kdvDahilFiyat, iskonto, maliyetTLKDV As Decimal
                Dim coutCaris, for_isletme_id As Integer
                Dim icerikTur, depoGirisTipi As String
                Dim bakiyeTipi As Integer
                Dim ekMaliyet As Decimal
                ' These accumulators start at zero, and the loop overwrites them per row.
                ' ekMaliyet stays 0 throughout and is written into every detail line's
                ' ardemDetEkMaliyet.
                ekMaliyet = 0
                maliyetBedel = 0
                iskonto = 0
                netTutar = 0
                maliyetKDV = 0
                maliyetTLKDV = 0
                ' These two values come from DataAccess2.GetStringByLookup and end up in the
                ' header's ardemBaslik and ardemMalzeme columns.
                icerikTur = DataAccess2.GetStringByLookup("K")
                depoGirisTipi = DataAccess2.GetStringByLookup("MBÇ")
                sqlinew = 0
                ' The ItemLookup selection becomes ardemCariId and the key that is counted in
                ' TB_CARILER.CarilerHesapId.
                bakiyeTipi = CInt(ItemLookup.EditValue)

                ' The SqlClient path. The OleDb path in the Else branch performs the same steps
                ' with Access-style SQL.
                If DataAccess.IsDirty = True Then
                    Dim baglto As New SqlClient.SqlConnection(DataAccess.ConnectionString)
                    Try
                        Dim komtr As New SqlClient.SqlCommand
                        Dim hucreSayac As Integer
                        Dim urunId As Integer
                        Dim kdvOrani As Decimal
                        If baglto.State = ConnectionState.Closed Then
                            baglto.Open()
                        End If
                        Dim transactionbaglnti As SqlClient.SqlTransaction
                        ' A single command object carries the transaction for every statement.
                        ' Each step only swaps CommandText, so parameters must be cleared after
                        ' each use.
                        transactionbaglnti = baglto.BeginTransaction()
                        komtr.Connection = baglto
                        komtr.Transaction = transactionbaglnti
                        bakiyeSql = "Select hesapplanId From TB_HESAP_PLANI where hesapplanKodu=@hesapplanKodu"
                        komtr.CommandText = bakiyeSql
                        ' Only the account code lookups are parameterized. When no row matches,
                        ' ExecuteScalar returns Nothing and CInt turns it into 0, which triggers
                        ' the fallback below.
                        komtr.Parameters.AddWithValue("@hesapplanKodu", NameLookup.EditValue.ToString)
                        hesapplanToId = CInt(komtr.ExecuteScalar)
                        komtr.Parameters.Clear()
                        ' If no account plan row has NameLookup's value as its code, that value is
                        ' used directly as the hesapplanId.
                        If hesapplanToId = 0 Then
                            hesapplanToId = CInt(NameLookup.EditValue)
                        End If
                        bakiyeSql = "Select hesapplanAdi From TB_HESAP_PLANI where hesapplanId='" & hesapplanToId.ToString & "'"
                        komtr.CommandText = bakiyeSql
                        hesapplanToAdi = CStr(komtr.ExecuteScalar)
                        bakiyeSql = "Select COUNT(*) From TB_Hesap_plan_iliski where righthesapplanId='" & hesapplanToId.ToString & "'"
                        komtr.CommandText = bakiyeSql
                        ' CBool of a COUNT is True for any nonzero count. hesapTipiAnaTransfer is
                        ' set when the account appears as righthesapplanId in any relation row,
                        ' and it enables document numbering.
                        hesapTipiAnaTransfer = CBool(komtr.ExecuteScalar)
                        bakiyeSql = "Select COUNT(*) From TB_Hesap_plan_iliski where lefthesapplanId='" & hesapplanToId.ToString & "'"
                        komtr.CommandText = bakiyeSql
                        ' hesapTipi is set when the account appears as lefthesapplanId. It decides
                        ' the ardemDetKdvDahil and ardemKdvDahil values written later.
                        hesapTipi = CBool(komtr.ExecuteScalar)
                        bakiyeSql = "Select COUNT(CarilerId) From TB_CARILER where CarilerHesapId='" & bakiyeTipi.ToString & "' "
                        komtr.CommandText = bakiyeSql
                        coutCaris = CInt(komtr.ExecuteScalar)
                        ' Without a TB_CARILER row for bakiyeTipi the save stops before anything
                        ' is inserted. The Finally block still disposes the connection.
                        If coutCaris = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate("Çıkış kamestasyonunu {0} id numaralı bir cariye bağlı değil."), bakiyeTipi), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        ' The next number is the current MAX(girisNumaralHesap) for this plan plus
                        ' one. For example, 41 gives 42. Without numbering the counterpart name is
                        ' blanked and the number is stored as NULL.
                        If hesapTipiAnaTransfer = True Then
                            bakiyeSql = "Select MAX(girisNumaralHesap) From TB_HESAPLAR where HesapPlan='" & hesapplanToId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            sqlinew = CInt(komtr.ExecuteScalar)
                            sqlinew += 1
                        Else
                            hesapplanToAdi = String.Empty
                            sqlinew = 0
                        End If
                        ' A business id of 0, including when no code row is found, is written as
                        ' NULL in ardemIsletmeId.
                        bakiyeSql = "Select hesapplanIsletmeId From TB_HESAP_PLANI where hesapplanKodu=@hesapplanKodu"
                        komtr.CommandText = bakiyeSql
                        komtr.Parameters.AddWithValue("@hesapplanKodu", NameLookup.EditValue.ToString)
                        for_isletme_id = CInt(komtr.ExecuteScalar)
                        komtr.Parameters.Clear()
                        ' The values are spliced in the same order as the column list: the
                        ' selection from ItemLookup, the TB_CARILER count, the account value, the
                        ' name, the number, the date, the time, 0, the two lookup strings, the
                        ' business id, status 1 and approval 0. Strings go through
                        ' AppHelper.EscapeQuotes.
                        bakiyeSql = "Insert Into TB_SERVICE_STOCK_INVOICE_DEMAND (ardemCariId,ardemCariSayisi,ardemHesapId,ardemMuhattap,ardemNumarasi,ardemTarihi,ardemSaati,ardemMiktar,ardemBaslik,ardemMalzeme,ardemIsletmeId,ardemDurumNu,ardemOnay) Select " & bakiyeTipi.ToString & "," & coutCaris.ToString & ", " & sayiDegeri(NameLookup.EditValue) & ",'" & AppHelper.EscapeQuotes(hesapplanToAdi) & "'," & IIf(sqlinew = 0, "NULL", sqlinew.ToString) & ",'" & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & "','" & AppHelper.GetTimeOfDayText() & "',0," & "'" & AppHelper.EscapeQuotes(icerikTur) & "','" & AppHelper.EscapeQuotes(depoGirisTipi) & "'," & IIf(for_isletme_id = 0, "NULL", for_isletme_id.ToString) & ",1" & ",0"
                        ' SCOPE_IDENTITY returns the id of the header row inserted in this scope, so
                        ' it runs in the same batch as the header insert, before any detail insert.
                        komtr.CommandText = bakiyeSql & "; Select SCOPE_IDENTITY()"
                        belgeId = CInt(komtr.ExecuteScalar)
                        ' A header id of 0 or less shows "Taleb Kaydı Bulunamadı." and returns
                        ' without committing.
                        If belgeId > 0 Then
                            ' Row handles 0 to DataRowCount-1 walk the data rows as the grid view
                            ' currently presents them, so a filter applied in the grid limits what
                            ' is saved.
                            For hucreSayac = 0 To DataView.DataRowCount - 1
                                'malzeme hareketleri girilecektir
                                If Convert.ToDecimal(DataView.GetRowCellValue(hucreSayac, "Bekleyen Miktar")) > 0 Then
                                    urunId = CInt(DataView.GetRowCellValue(hucreSayac, "Ürün İd"))
                                    ' The price column name comes from paraBirimiTipiBelirle, and
                                    ' ISNULL(MAX(...),0) makes a product with no waybill history
                                    ' price at 0.
                                    bakiyeSql = "Select ISNULL(MAX(" & paraBirimiTipiBelirle() & "),0) From TB_WAYBILL_DETAIL where irsaliyeDetailProductId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    sonFiyat = CDec(komtr.ExecuteScalar)
                                    ' The detail insert is built by appending values one by one.
                                    ' Every later append must follow the order of this column list
                                    ' exactly, or values land in the wrong columns.
                                    sqlgon = "Insert Into TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL (aremDetDemandId,ardemDetPruductId,ardemDetUrunAdi,ardemDetBirimId,ardemDetRafId,ardemDetKdvOrani,ardemDetMiktar,ardemDetBirimFiyat,ardemDetKdvDahilFiyat,ardemDetTutar,ardemDetKdvTutari,ardemDetToplam,ardemDetEkMaliyet,ardemDetIskonto,ardemDetKdvDahil) Select " & belgeId.ToString & "," & urunId
                                    bakiyeSql = "Select UrunAdi From TB_PRODUCT where UrunId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    urunAdi = CStr(komtr.ExecuteScalar)
                                    sqlgon = sqlgon & ",'" & AppHelper.EscapeQuotes(urunAdi) & "'"
                                    bakiyeSql = "Select UrunBirimId From TB_PRODUCT where UrunId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    ' If the unit id cannot be read, the user is told and the line
                                    ' is inserted with a NULL unit instead of aborting the save.
                                    Try
                                        birimId = CInt(komtr.ExecuteScalar)
                                        sqlgon = sqlgon & "," & birimId.ToString
                                    Catch
                                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} ürününün birim bilgisi bulunamadı."), urunAdi), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        sqlgon = sqlgon & ",NULL"
                                    End Try
                                    Try
                                        ' birimId is reused for the shelf id, and a shelf of 0 is
                                        ' written as NULL. A read failure only raises a timed
                                        ' alert and writes NULL.
                                        bakiyeSql = "Select " & DataAccess.BuildQualifiedPath("UrunRafId", "False") & " From TB_PRODUCT where UrunId='" & urunId & "'"
                                        komtr.CommandText = bakiyeSql
                                        birimId = CInt(komtr.ExecuteScalar)
                                        sqlgon += "," & IIf(birimId = 0, "NULL", birimId.ToString)
                                    Catch ex As Exception
                                        GridHelper.ShowTimedAlert("Raf bilgisi okunamadı: " & ex.Message.ToString, 10000)
                                        sqlgon += ",NULL"
                                    End Try
                                    ' The VAT rate column name is "UrunKdvOrani" followed by
                                    ' MainMenuHelper.EditionName, so the column read depends on
                                    ' that value.
                                    bakiyeSql = "Select UrunKdvOrani" & MainMenuHelper.EditionName & " From TB_PRODUCT where TB_PRODUCT.UrunId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    kdvOrani = CDec(komtr.ExecuteScalar)
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvOrani))
                                    ' The quantity written is the grid's pending amount, not the
                                    ' total ordered quantity.
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(DataView.GetRowCellValue(hucreSayac, "Bekleyen Miktar")))
                                    birimFiyat = sonFiyat
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(birimFiyat))
                                    ' The VAT-inclusive unit price is not rounded. For example, a
                                    ' price of 100 at 18 gives 118.
                                    kdvDahilFiyat = birimFiyat + birimFiyat * kdvOrani / 100
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvDahilFiyat))
                                    ' The line amount is price times pending quantity, and it is
                                    ' stored unrounded as ardemDetTutar. The VAT and the total are
                                    ' computed from the rounded netTutar instead.
                                    maliyetBedel = birimFiyat * Convert.ToDecimal(DataView.GetRowCellValue(hucreSayac, "Bekleyen Miktar"))
                                    iskonto = 0
                                    ' With price 12.345, quantity 1, VAT 18 and RoundingDigits 2, net is 12.35
                                    ' (AwayFromZero), VAT is 12.35 × 0.18 = 2.223, which rounds to
                                    ' 2.22, and the total is 14.57.
                                    netTutar = Math.Round(maliyetBedel - iskonto, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                    maliyetKDV = Math.Round(netTutar * (kdvOrani / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                    maliyetTLKDV = Math.Round(netTutar + maliyetKDV, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(maliyetBedel))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(maliyetKDV))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(maliyetTLKDV))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(ekMaliyet))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(iskonto))
                                    ' When hesapTipi is set, ardemDetKdvDahil receives
                                    ' DataAccess.ExportFolderName. Otherwise it receives the text
                                    ' "False".
                                    sqlgon += " ,'" & IIf(hesapTipi, DataAccess.ExportFolderName, "False") & "'"
                                    komtr.CommandText = sqlgon
                                    komtr.ExecuteNonQuery()
                                End If
                            Next
                            If hesapTipiAnaTransfer = True Then
                                ' The plan's last number is only ever raised. The
                                ' hesapplanSonNumara<new condition leaves a higher stored number
                                ' untouched.
                                bakiyeSql = "Update TB_HESAP_PLANI set hesapplanSonNumara=" & sqlinew & " where hesapplanId=" & hesapplanToId.ToString & " and hesapplanSonNumara<" & sqlinew & ";"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                            End If
                            ' FormLauncher.ColorSchemeIndex is written as the last updater,
                            ' creator, approver and responsible id of the header. The detail lines
                            ' get the same value in the next statement.
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemLastUpdateUserId=" & FormLauncher.ColorSchemeIndex & ",ardemOlusturanId=" & FormLauncher.ColorSchemeIndex & ",ardemOnaylayanId=" & FormLauncher.ColorSchemeIndex & ",ardemSorumluId=" & FormLauncher.ColorSchemeIndex & ",ardemLastUpdateDate=GETDATE() where ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL set ardemDetLastUpdateUserId=" & FormLauncher.ColorSchemeIndex & " where aremDetDemandId=" & belgeId.ToString
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemDurumNu=1 where ardemId='" & belgeId.ToString & "' "
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            ' The header totals are recomputed in SQL from the detail rows just
                            ' inserted in this transaction: the net total from ardemDetToplam and
                            ' the VAT total from ardemDetKdvTutari.
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemNetToplam=(Select SUM(ardemDetToplam) From TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL where aremDetDemandId=ardemId) where ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemKdvToplam=(Select SUM(ardemDetKdvTutari) From TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL where aremDetDemandId=ardemId) where ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemFirma='" & DataAccess.ExportFolderName & "' WHERE ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            ' The approval steps run only when CodeChars(1) is "True". The
                            ' approval date is set only if it is still null, and
                            ' FormLauncher.PendingAmount is added to ardemBekleyenTutar and
                            ' subtracted from ardemKalanTutar.
                            If CStr(FormLauncher.CodeChars(1)) = "True" Then
                                bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemOnayTarihi=GETDATE() where ardemId='" & belgeId.ToString & "' and ardemOnayTarihi is null"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                                bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemBekleyenTutar=ardemBekleyenTutar+" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & ",ardemKalanTutar=ardemKalanTutar-" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & " where ardemId='" & belgeId.ToString & "'"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                                ' Each detail line's remaining quantity starts equal to its
                                ' quantity. This path also covers rows whose aremDetParentId
                                ' points at the new header.
                                bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL set ardemDetKalan=ardemDetMiktar where aremDetDemandId='" & belgeId.ToString & "' or aremDetParentId='" & belgeId.ToString & "'"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                            End If
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemKdvDahil='" & IIf(hesapTipi, DataAccess.ExportFolderName, "False") & "' where ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("Taleb Kaydı Bulunamadı."), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' Commit comes last, after every insert and update. If Commit throws, the
                        ' transaction is rolled back, the error is shown, and the detail form is
                        ' not opened.
                        Try
                            transactionbaglnti.Commit()
                            FormLauncher.OpenGridDetail(Me, belgeId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                        Catch ex As Exception
                            transactionbaglnti.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                        End Try
                    Finally
                        ' Disposing in Finally releases the connection on every exit, including
                        ' the early Exit Sub returns that happen before Commit.
                        baglto.Dispose()
                    End Try

                Else
                    ' The OleDb path mirrors the SqlClient steps. It uses TOP 1 lookups, Access
                    ' date literals, a separate identity query and DSum in place of subqueries.
                    Dim baglto As New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                    Try
                        Dim komtr As New OleDb.OleDbCommand
                        Dim hucreSayac As Integer
                        Dim urunId As Integer
                        Dim kdvOrani As Decimal
                        If baglto.State = ConnectionState.Closed Then
                            baglto.Open()
                        End If
                        Dim transactionbaglnti As OleDb.OleDbTransaction
                        transactionbaglnti = baglto.BeginTransaction()
                        komtr.Connection = baglto
                        komtr.Transaction = transactionbaglnti

                        ' OleDb binds parameters by position through "?", so the name given to
                        ' AddWithValue is not matched against the SQL.
                        bakiyeSql = "Select TOP 1 hesapplanId From TB_HESAP_PLANI where hesapplanKodu=?"
                        komtr.CommandText = bakiyeSql
                        komtr.Parameters.AddWithValue("@hesapplanKodu", NameLookup.EditValue.ToString)
                        hesapplanToId = CInt(komtr.ExecuteScalar)
                        komtr.Parameters.Clear()
                        If hesapplanToId = 0 Then
                            hesapplanToId = CInt(NameLookup.EditValue)
                        End If
                        bakiyeSql = "Select TOP 1 hesapplanAdi From TB_HESAP_PLANI where hesapplanId='" & hesapplanToId.ToString & "'"
                        komtr.CommandText = bakiyeSql
                        hesapplanToAdi = CStr(komtr.ExecuteScalar)
                        bakiyeSql = "Select COUNT(*) From TB_Hesap_plan_iliski where righthesapplanId='" & hesapplanToId.ToString & "'"
                        komtr.CommandText = bakiyeSql
                        hesapTipiAnaTransfer = CBool(komtr.ExecuteScalar)
                        bakiyeSql = "Select COUNT(*) From TB_Hesap_plan_iliski where lefthesapplanId='" & hesapplanToId.ToString & "'"
                        komtr.CommandText = bakiyeSql
                        hesapTipi = CBool(komtr.ExecuteScalar)
                        bakiyeSql = "Select COUNT(CarilerId) From TB_CARILER where CarilerHesapId='" & bakiyeTipi.ToString & "' "
                        komtr.CommandText = bakiyeSql
                        coutCaris = CInt(komtr.ExecuteScalar)
                        If coutCaris = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate("Çıkış kamestasyonunu {0} id numaralı bir cariye bağlı değil."), bakiyeTipi), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        If hesapTipiAnaTransfer = True Then
                            bakiyeSql = "Select MAX(girisNumaralHesap) From TB_HESAPLAR where HesapPlan='" & hesapplanToId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            sqlinew = CInt(komtr.ExecuteScalar)
                            sqlinew += 1
                        Else
                            hesapplanToAdi = String.Empty
                            sqlinew = 0
                        End If
                        bakiyeSql = "Select TOP 1 hesapplanIsletmeId From TB_HESAP_PLANI where hesapplanKodu=?"
                        komtr.CommandText = bakiyeSql
                        komtr.Parameters.AddWithValue("@hesapplanKodu", NameLookup.EditValue.ToString)
                        for_isletme_id = CInt(komtr.ExecuteScalar)
                        komtr.Parameters.Clear()
                        ' The date is wrapped in # delimiters for the OleDb SQL dialect, where the
                        ' SqlClient path uses quotes.
                        bakiyeSql = "Insert Into TB_SERVICE_STOCK_INVOICE_DEMAND (ardemCariId,ardemCariSayisi,ardemHesapId,ardemMuhattap,ardemNumarasi,ardemTarihi,ardemSaati,ardemMiktar,ardemBaslik,ardemMalzeme,ardemIsletmeId,ardemDurumNu,ardemOnay) Select " & bakiyeTipi.ToString & "," & coutCaris.ToString & ", " & sayiDegeri(NameLookup.EditValue) & ",'" & AppHelper.EscapeQuotes(hesapplanToAdi) & "'," & IIf(sqlinew = 0, "NULL", sqlinew.ToString) & ",#" & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & "#,'" & AppHelper.GetTimeOfDayText() & "',0," & "'" & AppHelper.EscapeQuotes(icerikTur) & "','" & AppHelper.EscapeQuotes(depoGirisTipi) & "'," & IIf(for_isletme_id = 0, "NULL", for_isletme_id.ToString) & ",1" & ",0"
                        komtr.CommandText = bakiyeSql
                        komtr.ExecuteNonQuery()

                        ' @@IDENTITY runs as its own command on the same connection and
                        ' transaction, right after the header insert and before any detail insert.
                        komtr.CommandText = "Select @@IDENTITY"
                        belgeId = CInt(komtr.ExecuteScalar)
                        If belgeId > 0 Then
                            For hucreSayac = 0 To DataView.DataRowCount - 1
                                'malzeme hareketleri girilecektir
                                If Convert.ToDecimal(DataView.GetRowCellValue(hucreSayac, "Bekleyen Miktar")) > 0 Then
                                    urunId = CInt(DataView.GetRowCellValue(hucreSayac, "Ürün İd"))
                                    ' IIf(IsNull(col),0,col) inside MAX keeps null prices as 0. A
                                    ' product with no waybill rows still yields DBNull, which the
                                    ' next line maps to 0.
                                    bakiyeSql = "Select MAX(IIf(IsNull(" & paraBirimiTipiBelirle() & "),0," & paraBirimiTipiBelirle() & ")) From TB_WAYBILL_DETAIL where irsaliyeDetailProductId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    Dim sonFiyatDegeri As Object = komtr.ExecuteScalar
                                    sonFiyat = If(IsDBNull(sonFiyatDegeri), 0D, CDec(sonFiyatDegeri))
                                    sqlgon = "Insert Into TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL (aremDetDemandId,ardemDetPruductId,ardemDetUrunAdi,ardemDetBirimId,ardemDetRafId,ardemDetKdvOrani,ardemDetMiktar,ardemDetBirimFiyat,ardemDetKdvDahilFiyat,ardemDetTutar,ardemDetKdvTutari,ardemDetToplam,ardemDetEkMaliyet,ardemDetIskonto,ardemDetKdvDahil) Select " & belgeId.ToString & "," & urunId
                                    bakiyeSql = "Select TOP 1 UrunAdi From TB_PRODUCT where UrunId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    urunAdi = CStr(komtr.ExecuteScalar)
                                    sqlgon = sqlgon & ",'" & AppHelper.EscapeQuotes(urunAdi) & "'"
                                    bakiyeSql = "Select TOP 1 UrunBirimId From TB_PRODUCT where UrunId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    Try
                                        birimId = CInt(komtr.ExecuteScalar)
                                        sqlgon = sqlgon & "," & birimId.ToString
                                    Catch
                                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} ürününün birim bilgisi bulunamadı."), urunAdi), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        sqlgon = sqlgon & ",NULL"
                                    End Try
                                    Try
                                        bakiyeSql = "Select " & DataAccess.BuildQualifiedPath("UrunRafId", "False") & " From TB_PRODUCT where UrunId='" & urunId & "'"
                                        komtr.CommandText = bakiyeSql
                                        birimId = CInt(komtr.ExecuteScalar)
                                        sqlgon += "," & IIf(birimId = 0, "NULL", birimId.ToString)
                                    Catch ex As Exception
                                        GridHelper.ShowTimedAlert("Raf bilgisi okunamadı: " & ex.Message.ToString, 10000)
                                        sqlgon += ",NULL"
                                    End Try
                                    bakiyeSql = "Select UrunKdvOrani" & MainMenuHelper.EditionName & " From TB_PRODUCT where TB_PRODUCT.UrunId='" & urunId & "'"
                                    komtr.CommandText = bakiyeSql
                                    kdvOrani = CDec(komtr.ExecuteScalar)
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvOrani))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(DataView.GetRowCellValue(hucreSayac, "Bekleyen Miktar")))
                                    birimFiyat = sonFiyat
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(birimFiyat))
                                    kdvDahilFiyat = birimFiyat + birimFiyat * kdvOrani / 100
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvDahilFiyat))
                                    maliyetBedel = birimFiyat * Convert.ToDecimal(DataView.GetRowCellValue(hucreSayac, "Bekleyen Miktar"))
                                    iskonto = 0
                                    netTutar = Math.Round(maliyetBedel - iskonto, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                    maliyetKDV = Math.Round(netTutar * (kdvOrani / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                    maliyetTLKDV = Math.Round(netTutar + maliyetKDV, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(maliyetBedel))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(maliyetKDV))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(maliyetTLKDV))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(ekMaliyet))
                                    sqlgon = sqlgon & "," & AppHelper.NormalizeDecimalPoint(CStr(iskonto))
                                    ' Unlike the SqlClient path, this path writes the literal
                                    ' "True" or "False" into ardemDetKdvDahil.
                                    sqlgon += " ,'" & IIf(hesapTipi, "True", "False") & "'"
                                    komtr.CommandText = sqlgon
                                    komtr.ExecuteNonQuery()
                                End If
                            Next
                            If hesapTipiAnaTransfer = True Then
                                bakiyeSql = "Update TB_HESAP_PLANI set hesapplanSonNumara=" & sqlinew & " where hesapplanId=" & hesapplanToId.ToString & " and hesapplanSonNumara<" & sqlinew & ";"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                            End If
                            ' Nz keeps an existing ardemSorumluId and uses ColorSchemeIndex only
                            ' when that field is null. The SqlClient path overwrites it
                            ' unconditionally.
                            bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND SET ardemLastUpdateUserId=" & FormLauncher.ColorSchemeIndex & ", ardemOlusturanId=" & FormLauncher.ColorSchemeIndex & ", ardemOnaylayanId=" & FormLauncher.ColorSchemeIndex & ", ardemSorumluId=Nz(" & DataAccess.BuildQualifiedPath("ardemSorumluId", "False") & "," & FormLauncher.ColorSchemeIndex & "), ardemLastUpdateDate=Now() WHERE ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL set ardemDetLastUpdateUserId=" & FormLauncher.ColorSchemeIndex & " where aremDetDemandId=" & belgeId.ToString
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND SET ardemDurumNu=1 WHERE ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            ' DSum totals the detail rows, building its criteria per header from
                            ' ardemId. It fills the same totals that the SqlClient path computes
                            ' with subqueries.
                            bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND SET ardemNetToplam=DSum('ardemDetToplam','TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL','aremDetDemandId=' & ardemId) WHERE ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            ' The status was set to 1 two statements earlier, so the
                            ' ardemDurumNu=1 condition matches the new header.
                            bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND SET ardemKdvToplam=DSum('ardemDetKdvTutari','TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL','aremDetDemandId=' & ardemId) WHERE ardemId='" & belgeId.ToString & "' AND ardemDurumNu=1"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            If CStr(FormLauncher.CodeChars(1)) = "True" Then
                                bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND SET ardemOnayTarihi=Now() WHERE ardemId='" & belgeId.ToString & "' and ardemOnayTarihi is null"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                                bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND SET ardemBekleyenTutar=ardemBekleyenTutar+" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & ", ardemKalanTutar=ardemKalanTutar-" & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & " WHERE ardemId='" & belgeId.ToString & "'"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                                ' Unlike the SqlClient path, only rows with aremDetDemandId equal
                                ' to the new header get their remaining quantity reset.
                                bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND_DETAIL SET ardemDetKalan=ardemDetMiktar WHERE aremDetDemandId='" & belgeId.ToString & "'"
                                komtr.CommandText = bakiyeSql
                                komtr.ExecuteNonQuery()
                            End If
                            bakiyeSql = "Update TB_SERVICE_STOCK_INVOICE_DEMAND set ardemKdvDahil='" & IIf(hesapTipi, "True", "False") & "' where ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                            ' The update date is stamped a second time after all the other header
                            ' updates have run.
                            bakiyeSql = "UPDATE TB_SERVICE_STOCK_INVOICE_DEMAND SET ardemLastUpdateDate=Now() WHERE ardemId='" & belgeId.ToString & "'"
                            komtr.CommandText = bakiyeSql
                            komtr.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("Taleb Kaydı Bulunamadı."), TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        Try
                            transactionbaglnti.Commit()
                            FormLauncher.OpenGridDetail(Me, belgeId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                        Catch ex As Exception
                            transactionbaglnti.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                        End Try
                    Finally
                        baglto.Dispose()
                    End Try

                End If

            End If
        Catch ex As Exception
            ' This outer handler catches failures before or outside the transaction blocks, such
            ' as validation or permission lookups, and shows the message.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each time the popup opens, it hides the first column of the search view, which is the
    ''' product id aliased first in ItemLookup's SQL. Errors are ignored, for example when no
    ''' columns exist yet.
    ''' </summary>
    Private Sub sertproductlookup_Popup(sender As Object, e As EventArgs) Handles ItemLookup.Popup
        Try

            ItemLookup.Properties.View.Columns(0).Visible = False

        Catch
        End Try
    End Sub
End Class
