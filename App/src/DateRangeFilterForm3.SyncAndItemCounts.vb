' Builds per-market summary rows from imported order detail rows and keeps count labels in step
' with four comma-separated filter editors. RunSync makes up to two passes: one over
' ItemDetailTable when CheckEdit1 is checked and one over VariantItemDetailTable when CheckEdit2
' is checked. In each pass, every detail row is matched to a market item by name, code and market
' ID. It is then folded into a summary row keyed by those three values plus the variant ID, and
' its quantity is added to the matching header row. Both passes share one running ID counter and
' the TempMsgString buffer, and a pass stops at the first row that fails a check. The smaller
' handlers update count labels, open a picker dialog, or pass editor text through AppHelper.
Imports System.Net.Http
Imports System.Runtime.CompilerServices
Imports System.Runtime.ConstrainedExecution
Imports System.Text.Json
Imports System.Web
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports AlnoLin

Partial Public NotInheritable Class DateRangeFilterForm3
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The four variant tables are read only by the second pass of RunSync, and that pass runs only
    ''' when all four are non-null.
    ''' </summary>
    Dim VariantHeaderTable As DataTable
    Dim VariantItemTable As DataTable
    Dim VariantItemDetailTable As DataTable
    Dim VariantSummaryTable As DataTable

    ''' <summary>
    ''' RunSync appends each failure reason here, and the buffer is copied into TextEdit1 only when
    ''' an exception is caught.
    ''' </summary>
    Dim TempMsgString As String
    ' The caption format of the four item counters below; its text is not in the source, so it holds its name.
    Dim TextCaption As String = NameOf(TextCaption)
    ''' <summary>
    ''' Returns True when every enabled pass finished, and False at the first detail row that fails
    ''' a check or on any exception. Rows already added or changed before an early return stay in
    ''' the tables.
    ''' </summary>
    Public Function RunSync() As Boolean
        Try
            ' The wait form is closed in the Finally block, so it also goes away on every early
            ' Return False and on exceptions.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' One counter serves both passes, so when both checkboxes are on, variant summary IDs
            ' continue after the last product summary ID instead of restarting at 1.
            Dim ImpID As Integer = 0
            If CheckEdit1.Checked = True Then
                ' The product pass needs all four product tables. If any is Nothing, only a timed
                ' alert is shown and the method goes on to the variant pass and can still return
                ' True.
                If ItemTable IsNot Nothing And SummaryTable IsNot Nothing And ItemDetailTable IsNot Nothing And HeaderTable IsNot Nothing Then
                    ProgressPanel1.Properties.Step = 1
                    ProgressPanel1.Properties.PercentView = True
                    ProgressPanel1.Properties.Maximum = ItemDetailTable.Rows.Count
                    ProgressPanel1.Properties.Minimum = 0
                    ProgressPanel1.EditValue = 0

                    ' PerformStep runs before the row is processed, so the label reads 1-based:
                    ' the first of 40 rows shows "1 dari 40".
                    For Each ItemRw As DataRow In ItemDetailTable.Rows
                        ProgressPanel1.PerformStep()
                        ProgressPanel1.Update()
                        LabelControl2.Text = String.Format(TranslationModule.Translate("Progress import produk & attribut id (SKU): {0} dari {1}"), ProgressPanel1.EditValue, ProgressPanel1.Properties.Maximum)

                        ' A detail row without a market ID stops the whole pass, because that ID
                        ' is part of both lookup keys below.
                        If AppHelper.IsNullOrEmptyValue(ItemRw(Fields.sIDMarket)) Then
                            TempMsgString += TranslationModule.Translate("Silahkan Lengkapi IDMarket untuk sku: ") & ItemRw(Fields.sSku)
                            Return False
                        End If

                        Dim fSearchItemMarketID(2) As Object
                        fSearchItemMarketID(0) = ItemRw(Fields.sName)
                        fSearchItemMarketID(1) = ItemRw(Fields.sCode)
                        fSearchItemMarketID(2) = ItemRw(Fields.sIDMarket)
                        ' Rows.Find with an array needs ItemTable's primary key to be exactly
                        ' name, code and market ID in this order. A table without a primary key
                        ' makes Find throw, which ends in the Catch block.
                        Dim drCekItemMarket = ItemTable.Rows.Find(fSearchItemMarketID)
                        If drCekItemMarket Is Nothing Then
                            TempMsgString += String.Format(TranslationModule.Translate("Produk sku: {0} {1} dengan idProduk: {2}  tidak ditemukan di database produk {3}"), ItemRw(Fields.sNameProduk), ItemRw(Fields.sNameVarian), ItemRw(Fields.sIDProduk), ItemRw(Fields.sName))
                            Return False
                        End If

                        ' Only a market item missing both quantity and price is rejected. If just
                        ' one is present, the row goes on and only that value's cache column is
                        ' filled further down.
                        If AppHelper.IsNullOrEmptyValue(drCekItemMarket(Fields.iQty)) And AppHelper.IsNullOrEmptyValue(drCekItemMarket(Fields.uPrice)) Then
                            TempMsgString += String.Format(TranslationModule.Translate("produk sku : {0}, dengan idProduk: {1} tidak mempunyai StockQty dan Price Value di database {2}"), ItemRw(Fields.sNameProduk), ItemRw(Fields.sIDProduk), ItemRw(Fields.sName))
                            Return False
                        End If

                        Dim fSearchCache() As Object = {ItemRw(Fields.sIDProdukVarian), ItemRw(Fields.sName), ItemRw(Fields.sCode), ItemRw(Fields.sIDMarket)}
                        ' SummaryTable is keyed by variant ID, name, code and market ID, so
                        ' repeated detail rows for the same variant on the same market collapse
                        ' into one summary row.
                        Dim drCache = SummaryTable.Rows.Find(fSearchCache)
                        If drCache Is Nothing Then
                            ' The first detail row for a key creates the summary row and seeds the
                            ' caches. Later rows reach the Else branch and add to them, so detail
                            ' quantities 2, 3 and 5 leave a quantity cache of 10.
                            Dim drNew = SummaryTable.NewRow()
                            ImpID += 1
                            drNew(Fields.iID) = ImpID
                            drNew(Fields.sIDProdukVarian) = ItemRw(Fields.sIDProdukVarian)
                            drNew(Fields.sName) = ItemRw(Fields.sName)
                            drNew(Fields.sCode) = ItemRw(Fields.sCode)
                            drNew(Fields.sIDMarketRemote) = ItemRw(Fields.sIDMarket)
                            drNew(Fields.iQty) = drCekItemMarket(Fields.iQty)
                            drNew(Fields.uPrice) = drCekItemMarket(Fields.uPrice)
                            If Not AppHelper.IsNullOrEmptyValue(drNew(Fields.iQty)) Then
                                ' Rounding to five decimals with AwayFromZero sends an exact
                                ' midpoint upward in magnitude, so 1.234565 becomes 1.23457 rather
                                ' than the even 1.23456.
                                drNew(Fields.ProdukCache_iQtyCache) = Math.Round(ItemRw(Fields.SalesOrderDetailCache_iQty), 5, MidpointRounding.AwayFromZero)
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(drNew(Fields.uPrice)) Then
                                drNew(Fields.ProdukCache_uPriceCache) = Math.Round(ItemRw(Fields.SalesOrderDetailCache_uPrice), 5, MidpointRounding.AwayFromZero)
                            End If
                            SummaryTable.Rows.Add(drNew)
                        Else
                            ' The accumulation tests the iQty copied in when the row was created,
                            ' so a summary row whose market item had no quantity never gets a
                            ' quantity cache added.
                            If Not AppHelper.IsNullOrEmptyValue(drCache(Fields.iQty)) Then
                                drCache.BeginEdit()
                                drCache(Fields.ProdukCache_iQtyCache) += Math.Round(ItemRw(Fields.SalesOrderDetailCache_iQty), 5, MidpointRounding.AwayFromZero)
                                drCache.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(drCache(Fields.uPrice)) Then
                                drCache.BeginEdit()
                                drCache(Fields.ProdukCache_uPriceCache) += Math.Round(ItemRw(Fields.SalesOrderDetailCache_uPrice), 5, MidpointRounding.AwayFromZero)
                                drCache.EndEdit()
                            End If
                        End If
                        '''''update asli
                        Dim drAsli = HeaderTable.Rows.Find(ItemRw(Fields.sIDProdukVarian))
                        If drAsli Is Nothing Then
                            TempMsgString += TranslationModule.Translate("Produk asli tidak ditemukan untuk id: ") & ItemRw(Fields.sIDProdukVarian)
                            Return False
                        End If
                        drAsli.BeginEdit()
                        ' Every detail row adds its rounded quantity to the header's remote
                        ' quantity, so the header ends with the total over all markets for that
                        ' variant.
                        drAsli(Fields.ProdukCache_iQtyRemote) = drAsli(Fields.ProdukCache_iQtyRemote) + Math.Round(ItemRw(Fields.SalesOrderDetailCache_iQty), 5, MidpointRounding.AwayFromZero)
                        drAsli.EndEdit()
                        ' DoEvents lets the form repaint the progress panel and label while the
                        ' loop holds the UI thread.
                        Application.DoEvents()
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Keranjang Produk kosong !"), 10000)
                End If
            End If
            ' The variant pass mirrors the product pass against the Variant tables, with the same
            ' checks, the same key shapes and the shared ImpID counter.
            If CheckEdit2.Checked = True Then
                ProgressPanel1.Properties.Step = 1
                ProgressPanel1.Properties.PercentView = True
                ' As in the product pass, missing tables only raise an alert and do not make the
                ' method return False.
                If VariantItemTable IsNot Nothing And VariantSummaryTable IsNot Nothing And VariantItemDetailTable IsNot Nothing And VariantHeaderTable IsNot Nothing Then
                    ProgressPanel1.Properties.Maximum = VariantItemDetailTable.Rows.Count
                    ProgressPanel1.Properties.Minimum = 0
                    ProgressPanel1.EditValue = 0

                    For Each ItemRw As DataRow In VariantItemDetailTable.Rows
                        ProgressPanel1.PerformStep()
                        ProgressPanel1.Update() ' Force a refresh 
                        Application.DoEvents() ' Enable events 
                        LabelControl2.Text = String.Format(TranslationModule.Translate("Progress import produk & attibut id (idVarian) : {0} dari {1}"), ProgressPanel1.EditValue, ProgressPanel1.Properties.Maximum)
                        If AppHelper.IsNullOrEmptyValue(ItemRw(Fields.sIDMarket)) Then
                            TempMsgString += "Silahkan Lengkapi IDMarket untuk sku: " & ItemRw(Fields.sSku)
                            Return False
                        End If

                        ' VariantItemTable must have a primary key of name, code and market ID in
                        ' this order for this Find to work.
                        Dim fSearch() As Object = {ItemRw(Fields.sName), ItemRw(Fields.sCode), ItemRw(Fields.sIDMarket)}
                        Dim drProdukIdMarketVarian = VariantItemTable.Rows.Find(fSearch)

                        If drProdukIdMarketVarian Is Nothing Then
                            TempMsgString += String.Format(TranslationModule.Translate("Varian sku : {0}, dengan idProduk: {1} dan idVarian: {2}  tidak ditemukan di database produk {3}"), ItemRw(Fields.sNameProduk), ItemRw(Fields.sNameVarian), ItemRw(Fields.sIDProduk), ItemRw(Fields.sName))
                            Return False
                        End If

                        ' As above, only a row with both quantity and price empty is rejected.
                        If AppHelper.IsNullOrEmptyValue(drProdukIdMarketVarian(Fields.iQty)) And AppHelper.IsNullOrEmptyValue(drProdukIdMarketVarian(Fields.uPrice)) Then
                            TempMsgString += String.Format(TranslationModule.Translate("Varian sku : {0}, dengan idVarian: {1} tidak mempunyai StockQty dan Price Value di database {2}"), ItemRw(Fields.sNameProduk), ItemRw(Fields.sIDProduk), ItemRw(Fields.sName))
                            Return False
                        End If

                        Dim fSearchCacheVarian() As Object = {ItemRw(Fields.sIDProdukVarian), ItemRw(Fields.sName), ItemRw(Fields.sCode), ItemRw(Fields.sIDMarket)}
                        ' The summary key adds the variant ID in front of the three market
                        ' columns, so VariantSummaryTable's primary key must have these four
                        ' columns in this order.
                        Dim drCacheVarian = VariantSummaryTable.Rows.Find(fSearchCacheVarian)
                        If drCacheVarian Is Nothing Then
                            Dim drNewVarian = VariantSummaryTable.NewRow()
                            ImpID += 1
                            drNewVarian(Fields.iID) = ImpID
                            drNewVarian(Fields.sIDProdukVarian) = ItemRw(Fields.sIDProdukVarian)
                            drNewVarian(Fields.sName) = ItemRw(Fields.sName)
                            drNewVarian(Fields.sCode) = ItemRw(Fields.sCode)
                            drNewVarian(Fields.sIDMarketRemote) = ItemRw(Fields.sIDMarket)
                            drNewVarian(Fields.iQty) = drProdukIdMarketVarian(Fields.iQty)
                            drNewVarian(Fields.uPrice) = drProdukIdMarketVarian(Fields.uPrice)
                            If Not AppHelper.IsNullOrEmptyValue(drNewVarian(Fields.iQty)) Then
                                drNewVarian(Fields.ProdukCache_iQtyCache) = Math.Round(ItemRw(Fields.SalesOrderDetailCache_iQty), 5, MidpointRounding.AwayFromZero)
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(drNewVarian(Fields.uPrice)) Then
                                drNewVarian(Fields.ProdukCache_uPriceCache) = Math.Round(ItemRw(Fields.SalesOrderDetailCache_uPrice), 5, MidpointRounding.AwayFromZero)
                            End If
                            VariantSummaryTable.Rows.Add(drNewVarian)
                        Else
                            If Not AppHelper.IsNullOrEmptyValue(drCacheVarian(Fields.iQty)) Then
                                drCacheVarian.BeginEdit()
                                drCacheVarian(Fields.ProdukCache_iQtyCache) += Math.Round(ItemRw(Fields.SalesOrderDetailCache_iQty), 5, MidpointRounding.AwayFromZero)
                                drCacheVarian.EndEdit()
                            End If
                            If Not AppHelper.IsNullOrEmptyValue(drCacheVarian(Fields.uPrice)) Then
                                drCacheVarian.BeginEdit()
                                drCacheVarian(Fields.ProdukCache_uPriceCache) += Math.Round(ItemRw(Fields.SalesOrderDetailCache_uPrice), 5, MidpointRounding.AwayFromZero)
                                drCacheVarian.EndEdit()
                            End If
                        End If

                        ' The source variant row is looked up by variant ID alone and receives the
                        ' same rounded quantity that went into the summary cache.
                        Dim drProdukVarianIdUnik = VariantHeaderTable.Rows.Find(ItemRw(Fields.sIDProdukVarian))
                        If drProdukVarianIdUnik Is Nothing Then
                            TempMsgString += TranslationModule.Translate("Varian asli tidak ditemukan untuk id: ") & ItemRw(Fields.sIDProdukVarian)
                            Return False
                        End If
                        ''''  update produk varian asli (sumber)
                        drProdukVarianIdUnik.BeginEdit()
                        drProdukVarianIdUnik(Fields.ProdukCache_iQtyRemote) = drProdukVarianIdUnik(Fields.ProdukCache_iQtyRemote) + Math.Round(ItemRw(Fields.SalesOrderDetailCache_iQty), 5, MidpointRounding.AwayFromZero)
                        drProdukVarianIdUnik.EndEdit()
                        Application.DoEvents() 'Enable events 
                    Next
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Keranjang Produk Kosong"), 10000)
                End If
            End If
            ' Reached when no check failed, including when neither checkbox is checked or the
            ' tables were missing.
            Return True
        Catch ex As Exception
            ' The buffered messages are shown only here. On a plain Return False they stay in
            ' TempMsgString without being displayed by this method.
            TextEdit1.Text = TempMsgString
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Passes the current TextEdit10 text and the AccessKeySolbetorSmile value to
    ''' AppHelper.BrowseForSaveFile and replaces the text with whatever it returns.
    ''' </summary>
    Private Sub FormatFirstEditorText(sender As Object, e As EventArgs)
        TextEdit10.Text = AppHelper.BrowseForSaveFile(Fields.AccessKeySolbetorSmile, TextEdit10.Text)
    End Sub
    ''' <summary>
    ''' Same as the handler above, but for TextEdit12.
    ''' </summary>
    Private Sub FormatSecondEditorText(sender As Object, e As EventArgs)
        TextEdit12.Text = AppHelper.BrowseForSaveFile(Fields.AccessKeySolbetorSmile, TextEdit12.Text)
    End Sub
    ''' <summary>
    ''' Asks AppHelper.AppendMissingLines about an empty string with the CSV, XLS and XLSX
    ''' extensions and the XLSX caption, and reports True or False as a notice or a timed alert. Any
    ''' exception is swallowed, so nothing is shown in that case.
    ''' </summary>
    Private Sub ValidateSelection(sender As Object, e As EventArgs)
        Try
            If AppHelper.AppendMissingLines("", New List(Of String)({FileType.CSV.Extension, FileType.XLS.Extension, FileType.XLSX.Extension}), FileType.XLSX.Caption) Then
                GridHelper.ShowWarningNotice("EXTENSION SESUAI")
            Else
                GridHelper.ShowTimedAlert("KESALAHAN EXTENSION", 10000)
            End If
        Catch exp As Exception
        End Try
    End Sub
    Private Sub ShowPreviewDialog(sender As Object, e As EventArgs)
        ' The picker receives txtEditNameMarket itself, so a change the picker makes to that
        ' editor raises its EditValueChanged and updates the product count label.
        Dim pickerForm = New RowPickerForm2(String.Empty, 1024, 728, String.Empty, txtEditNameMarket, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        ' Owning the picker keeps it above this form while it is open.
        Me.AddOwnedForm(pickerForm)
        pickerForm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the modal call returns.
        pickerForm.Dispose()
    End Sub

    ''' <summary>
    ''' Counts comma-separated entries in the name editor, stores the count in _pageSize and shows
    ''' it in LabelControl4 through the TextCaption format. For example, "a,b,c" counts 3, and "a,"
    ''' counts 2 because the empty piece after the comma is included.
    ''' </summary>
    Private Sub CountSelectedItems(sender As Object, e As EventArgs) Handles txtEditNameMarket.EditValueChanged
        Try
            Dim itemCount As Integer
            ' An empty value is counted as zero without splitting, since splitting an empty string
            ' would yield one empty piece.
            If Me.txtEditNameMarket.EditValue = String.Empty Then
                itemCount = 0
            Else
                itemCount = Me.txtEditNameMarket.EditValue.ToString.Split(","c).Length
            End If
            _pageSize = itemCount
            Me.LabelControl4.Text = String.Format(TextCaption, TranslationModule.Translate(Fields.Produk), itemCount)
            ' RefreshEditValue redraws the editor after the count is taken. Any exception in this
            ' handler is swallowed and leaves the label unchanged.
            txtEditNameMarket.RefreshEditValue()
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same counting rule as CountSelectedItems for the code editor, writing to LabelControl5 but
    ''' not to _pageSize.
    ''' </summary>
    Private Sub UpdateItemCountA(sender As Object, e As EventArgs) Handles txtEditCodeMarket.EditValueChanged
        Try
            Dim itemCount As Short
            If Me.txtEditCodeMarket.EditValue = String.Empty Then
                itemCount = 0
            Else
                itemCount = Me.txtEditCodeMarket.EditValue.ToString.Split(","c).Length
            End If
            Me.LabelControl5.Text = String.Format(TextCaption, TranslationModule.Translate(Fields.Code), itemCount)
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same counting rule for the barcode editor, shown in LabelControl7 under the translated
    ''' sCodeUnik caption.
    ''' </summary>
    Private Sub UpdateItemCountB(sender As Object, e As EventArgs) Handles txtEditBarcodeMarket.EditValueChanged
        Try
            Dim itemCount As Short
            If Me.txtEditBarcodeMarket.EditValue = String.Empty Then
                itemCount = 0
            Else
                itemCount = Me.txtEditBarcodeMarket.EditValue.ToString.Split(","c).Length
            End If
            Me.LabelControl7.Text = String.Format(TextCaption, TranslationModule.Translate(Fields.sCodeUnik), itemCount)
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same counting rule for the market ID editor, shown in LabelControl6.
    ''' </summary>
    Private Sub UpdateItemCountC(sender As Object, e As EventArgs) Handles txtEditIDMarket.EditValueChanged
        Try
            Dim itemCount As Short
            If Me.txtEditIDMarket.EditValue = String.Empty Then
                itemCount = 0
            Else
                itemCount = Me.txtEditIDMarket.EditValue.ToString.Split(","c).Length
            End If
            Me.LabelControl6.Text = String.Format(TextCaption, TranslationModule.Translate(Fields.IDMarket), itemCount)
        Catch exp As Exception
        End Try
    End Sub

End Class
