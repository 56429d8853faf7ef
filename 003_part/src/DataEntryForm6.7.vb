Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraPrinting.BarCode

Imports DevExpress.XtraLayout.Customization.Templates
Imports DevExpress.Data.Customization

Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json


Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Svg

Imports DevExpress.XtraEditors.Filtering.Templates.CustomValueTemplates
Imports DevExpress.XtraRichEdit

Imports System.Xml.Linq
Imports System.Data.OleDb
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.InternalUtils.Serialization

Imports System.Net.Http
Imports DevExpress.Spreadsheet.Design

Partial Public Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the offer form from a saved XML file the user picks. Values are read only from direct
    ''' children of the root element. A field whose value is absent from the file keeps what it
    ''' already held, so loading over a filled form can mix old and new values.
    ''' </summary>
    Private Sub LoadSettingsFromXml(ByVal tipOferta As Boolean)
        Try

            ' The chosen path is kept in _pendingText. The current text of GetText3() is passed as
            ' the dialog's second argument.
            _pendingText = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), GetText3().Text)

            ' An empty path stops the load before any field is touched.
            If _pendingText.Length = 0 Then Exit Sub

            ' The whole document is parsed before the first assignment. A missing file or
            ' malformed XML therefore raises into the outer handler and leaves the form unchanged.
            Dim root As XElement = XDocument.Load(_pendingText).Root

            ' Each field has its own Try so that one absent or unreadable value does not stop the
            ' rest. For a missing element, Element returns Nothing and reading Value throws. The
            ' empty Catch swallows that, and the control keeps its previous value. Names are
            ' matched with no namespace, so a file whose elements carry a namespace fills nothing.
            Try
                GetText3().EditValue = root.Element(New XElement("in").Name).Value
            Catch : End Try
            Try
                GetText8().EditValue = root.Element(New XElement("tp").Name).Value
            Catch : End Try
            Try
                GetDate19().EditValue = root.Element(New XElement("brp").Name).Value
            Catch : End Try
            Try
                ' Boolean.Parse accepts only "True" or "False", in any letter case, with
                ' surrounding whitespace allowed. "1", "yes" or an empty element throw and leave
                ' the check box as it was.
                GetCheck51().Checked = Boolean.Parse(root.Element(New XElement("estoc").Name).Value)
            Catch : End Try
            Try
                GetText14().EditValue = root.Element(New XElement("CostTransport").Name).Value
            Catch : End Try

            Try
                GetExchangeRateTextBox().EditValue = root.Element(New XElement("cursvalutar").Name).Value
            Catch : End Try

            Try
                GetCheck34().Checked = Boolean.Parse(root.Element(New XElement("ExceptImprumut").Name).Value)
            Catch : End Try

            Try
                GetText38().EditValue = root.Element(New XElement("PretUnitarImprumut").Name).Value
            Catch : End Try

            Try
                GetVatTextBox().EditValue = root.Element(New XElement("tva").Name).Value
            Catch : End Try
            Try
                GetText12().EditValue = root.Element(New XElement("vendor").Name).Value
            Catch : End Try

            Try
                GetText33().EditValue = root.Element(New XElement("Transporter").Name).Value
            Catch : End Try

            Try
                GetText24().EditValue = root.Element(New XElement("Taxa2").Name).Value
            Catch : End Try

            Try
                ' Lookups get the key from AppHelper.ParseIntOrNull rather than the raw element
                ' text.
                GetClientLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("clientID").Name).Value)
            Catch : End Try
            Try
                GetText25().EditValue = root.Element(New XElement("FurnizorID").Name).Value
            Catch : End Try

            Try
                GetLookUp23().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("lgcCom").Name).Value)
            Catch : End Try

            Try
                GetText10().EditValue = root.Element(New XElement("individual").Name).Value
            Catch : End Try
            Try
                GetText16().EditValue = root.Element(New XElement("cantitatetotala").Name).Value
            Catch : End Try
            Try
                GetText45().EditValue = root.Element(New XElement("nrmanip").Name).Value
            Catch : End Try
            Try
                ' The "unitmanip" element also fills GetHandlingUnitTextBox() further down, so
                ' renaming or removing it affects both controls.
                GetText43().EditValue = root.Element(New XElement("unitmanip").Name).Value
            Catch : End Try

            Try
                GetMaterialTextBox().EditValue = root.Element(New XElement("matarial").Name).Value
            Catch : End Try
            Try
                GetText39().EditValue = root.Element(New XElement("cantitatetotalalegatura").Name).Value
            Catch : End Try

            Try
                GetCustomsTaxTextBox().EditValue = root.Element(New XElement("TaxaVamala").Name).Value
            Catch : End Try
            Try
                GetLookUp48().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("MonedaTaxa").Name).Value)
            Catch : End Try

            Try
                GetSecondTextBox().EditValue = root.Element(New XElement("ClientTaxaVamala").Name).Value
            Catch : End Try
            Try
                GetFirstLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("MonedaTaxaClient").Name).Value)
            Catch : End Try

            Try
                GetText31().EditValue = root.Element(New XElement("PretCatre_B").Name).Value
            Catch : End Try
            Try
                GetText56().EditValue = root.Element(New XElement("garantie").Name).Value
            Catch : End Try
            Try
                GetText62().EditValue = root.Element(New XElement("termenasteptare").Name).Value
            Catch : End Try

            Try
                GetSearchLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("Garantievalida").Name).Value)
            Catch : End Try

            Try
                GetFifthTextBox().EditValue = root.Element(New XElement("termenexpediere").Name).Value
            Catch : End Try
            Try
                GetObservationsTextBox().EditValue = root.Element(New XElement("observatii").Name).Value
            Catch : End Try

            Try
                GetSixthTextBox().Text = root.Element(New XElement("utiliz").Name).Value
            Catch : End Try

            Try
                GetEighthTextBox().EditValue = root.Element(New XElement("ProcUtilizator").Name).Value


            Catch : End Try

            Try
                GetReferencePriceTextBox().EditValue = root.Element(New XElement("PretReferinta").Name).Value


            Catch : End Try

            Try
                GetSeventhTextBox().EditValue = root.Element(New XElement("PretDetashare").Name).Value
            Catch : End Try

            Try
                GetTwentiethTextBox().EditValue = root.Element(New XElement("PretMentenanta").Name).Value
            Catch : End Try

            Try
                GetPackagingPriceTextBox().EditValue = root.Element(New XElement("PretAmbalare").Name).Value
            Catch : End Try
            Try
                GetDeliveryPriceTextBox().EditValue = root.Element(New XElement("PretLivrareClient").Name).Value
            Catch : End Try

            Try
                GetUnpackingPriceTextBox().EditValue = root.Element(New XElement("PretDezambalare").Name).Value
            Catch : End Try

            Try
                GetThirdTextBox().EditValue = root.Element(New XElement("PretGestiune").Name).Value
            Catch : End Try

            Try
                GetOfficeRentTextBox().EditValue = root.Element(New XElement("PretChirieBirou").Name).Value
            Catch : End Try

            Try
                GetTwelfthTextBox().EditValue = root.Element(New XElement("PretSalariuAngajati").Name).Value
            Catch : End Try

            Try
                GetEleventhTextBox().EditValue = root.Element(New XElement("PretDirAdm").Name).Value
            Catch : End Try

            Try
                GetTenthTextBox().EditValue = root.Element(New XElement("PretTransportMec").Name).Value
            Catch : End Try

            Try
                GetNinthTextBox().EditValue = root.Element(New XElement("PretTransportAerian").Name).Value
            Catch : End Try

            Try
                GetFourthTextBox().EditValue = root.Element(New XElement("PretManipulariMarfa").Name).Value


            Catch : End Try

            Try
                GetFourteenthTextBox().EditValue = root.Element(New XElement("PretReferinta_1").Name).Value
            Catch : End Try


            Try
                GetFifteenthTextBox().EditValue = root.Element(New XElement("PretReferinta_2").Name).Value
            Catch : End Try


            Try
                GetSixteenthTextBox().EditValue = root.Element(New XElement("PretReferinta_3").Name).Value
            Catch : End Try


            Try
                GetFirstChpTextBox().EditValue = root.Element(New XElement("Chp_1").Name).Value
            Catch : End Try

            Try
                GetEighthLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("DetashareClient").Name).Value)
            Catch : End Try
            Try
                GetSeventhLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("MentenantaClient").Name).Value)
            Catch : End Try

            Try
                GetNineteenthTextBox().EditValue = root.Element(New XElement("Chp_2").Name).Value
            Catch : End Try


            Try
                GetSeventeenthTextBox().EditValue = root.Element(New XElement("Chp_3").Name).Value
            Catch : End Try

            Try
                GetFirstQuantityTextBox().EditValue = root.Element(New XElement("Cant_1").Name).Value
            Catch : End Try
            Try
                GetSecondQuantityTextBox().EditValue = root.Element(New XElement("Cant_2").Name).Value
            Catch : End Try

            Try
                GetMonthTextBox().Text = root.Element(New XElement("MN").Name).Value
            Catch : End Try

            Try
                GetFifthLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("AmbalareClient").Name).Value)
            Catch : End Try
            Try
                GetFourthLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("LivrareClient").Name).Value)
            Catch : End Try
            Try
                GetThirdLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("AsigurareClient").Name).Value)
            Catch : End Try
            Try
                GetSecondLookUp().EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("EtichetareClient").Name).Value)
            Catch : End Try

            Try
                GetSecondCheckBox().Checked = Boolean.Parse(root.Element(New XElement("ClientTransportMec").Name).Value)
            Catch : End Try

            Try
                GetAirTransportCheckBox().Checked = Boolean.Parse(root.Element(New XElement("ClientTransportAerian").Name).Value)
            Catch : End Try

            Try
                GetAdminCheckBox().Checked = Boolean.Parse(root.Element(New XElement("ClientDirAdm").Name).Value)
            Catch : End Try

            Try
                GetContractNumberTextBox().EditValue = root.Element(New XElement("NrCtrBeneficiar").Name).Value
            Catch : End Try

            Try
                GetBeneficiaryTextBox().EditValue = root.Element(New XElement("DenumireClient1").Name).Value
            Catch : End Try

            Try
                GetAgencyCheckBox().Checked = Boolean.Parse(root.Element(New XElement("AgentieMuncA").Name).Value)
            Catch : End Try

            Try
                GetShippingCheckBox().Checked = Boolean.Parse(root.Element(New XElement("ClientExpeditie").Name).Value)
            Catch : End Try

            Try
                GetShippingTextBox().EditValue = root.Element(New XElement("Expeditie").Name).Value
            Catch : End Try

            Try
                GetFirstCheckBox().Checked = Boolean.Parse(root.Element(New XElement("PretContainer").Name).Value)
            Catch : End Try

            Try
                GetNoticesTextBox().EditValue = root.Element(New XElement("AVize").Name).Value
            Catch : End Try
            Try
                GetNpvTextBox().EditValue = root.Element(New XElement("NPV").Name).Value
            Catch : End Try
            Try
                GetNrvTextBox().EditValue = root.Element(New XElement("NRV").Name).Value
            Catch : End Try
            Try
                GetHubTextBox().EditValue = root.Element(New XElement("Hub").Name).Value
            Catch : End Try
            Try
                GetWeightRateTextBox().EditValue = root.Element(New XElement("TarifGreutate").Name).Value
            Catch : End Try

            Try
                GetUnpackingCodeTextBox().EditValue = root.Element(New XElement("cifdesp").Name).Value
            Catch : End Try
            Try
                ' Reads the same "unitmanip" element as GetText43() above.
                GetHandlingUnitTextBox().EditValue = root.Element(New XElement("unitmanip").Name).Value
            Catch : End Try
            Try
                GetUnpackingTransportTextBox().EditValue = root.Element(New XElement("transportdespachetare").Name).Value
            Catch : End Try
            Try
                GetCarnetPriceTextBox().EditValue = root.Element(New XElement("pretcarnet").Name).Value
            Catch : End Try
            Try
                GetGuaranteePriceTextBox().EditValue = root.Element(New XElement("pretgarantie").Name).Value
            Catch : End Try
            Try
                GetStationPriceTextBox().EditValue = root.Element(New XElement("pretstatie").Name).Value
            Catch : End Try
            Try
                GetStorageTransportTextBox().EditValue = root.Element(New XElement("transportdepozitare").Name).Value
            Catch : End Try
            Try
                GetCustomsTransportTextBox().EditValue = root.Element(New XElement("transportvama").Name).Value
            Catch : End Try
            Try
                GetDomesticTransportTextBox().EditValue = root.Element(New XElement("transportintern").Name).Value
            Catch : End Try
            Try
                GetCalibrationTransportTextBox().EditValue = root.Element(New XElement("transportcalibrare").Name).Value
            Catch : End Try
            Try
                GetInspectionTextBox().EditValue = root.Element(New XElement("inspectie").Name).Value
            Catch : End Try
            Try
                GetRentTextBox().EditValue = root.Element(New XElement("chirie").Name).Value
            Catch : End Try
            Try
                GetCarrierTextBox().EditValue = root.Element(New XElement("transportator").Name).Value
            Catch : End Try
            Try
                GetOverweightFeeTextBox().EditValue = root.Element(New XElement("taxapeste").Name).Value
            Catch : End Try
            Try
                GetStorageFeeTextBox().EditValue = root.Element(New XElement("taxadepozitare").Name).Value
            Catch : End Try


        Catch exx As Exception

            ' Reached only by failures outside the per-field Try blocks, such as the file dialog
            ' or loading the document. The message shows the exception text after a fixed prefix.
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143528398) & exx.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        Finally
        End Try
    End Sub

End Class
