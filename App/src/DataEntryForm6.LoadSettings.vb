' Copies values from an XML file the user picks into the controls of DataEntryForm6, with one
' element name for each control. The chosen path is kept in _pendingText and parsed once, and then
' a fixed sequence of guarded assignments runs from top to bottom. Lookup controls get integer
' keys, which are matched against the data OnFormLoad bound to each of them. Many of the text
' targets are also entries of orderEdits, so OnClearAllClicked or OnNumberAllClicked later replace
' whatever was loaded into them.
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
        ' _pendingText is assigned before the length test, so an empty choice still replaces any
        ' path stored by an earlier call. If the dialog helper returned Nothing, reading Length
        ' would throw and land in the outer Catch below.
        Try

            ' The chosen path is kept in _pendingText. The current text of textEdit1 is passed as
            ' the dialog's second argument.
            _pendingText = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), textEdit1.Text)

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
                ' The name is built through a throwaway XElement, which gives the same XName as
                ' the plain string. If an element appears more than once, Element returns only the
                ' first. An element that exists but is empty, such as <in/>, gives an empty string
                ' that overwrites the control, unlike an absent one.
                textEdit1.EditValue = root.Element(New XElement("in").Name).Value
            Catch : End Try
            Try
                textEdit2.EditValue = root.Element(New XElement("tp").Name).Value
            Catch : End Try
            Try
                ' OnFormLoad set dateEdit1 to today's short date. Without a brp element the date
                ' stays at today or at whatever an earlier load or the user left there. The raw
                ' element text is handed to EditValue, and the editor does the conversion.
                dateEdit1.EditValue = root.Element(New XElement("brp").Name).Value
            Catch : End Try
            ' An untyped Catch takes every exception raised inside its Try. That includes one
            ' thrown by a change handler that the assignment triggers, so such handler errors are
            ' silent here too.
            Try
                ' Boolean.Parse accepts only "True" or "False", in any letter case, with
                ' surrounding whitespace allowed. "1", "yes" or an empty element throw and leave
                ' the check box as it was.
                checkEdit2.Checked = Boolean.Parse(root.Element(New XElement("estoc").Name).Value)
            Catch : End Try
            Try
                ' textEdit5 is orderEdits(0), so Number all later sets it to 1 and Clear all sets
                ' it to 0, replacing the CostTransport value.
                textEdit5.EditValue = root.Element(New XElement("CostTransport").Name).Value
            Catch : End Try

            Try
                ExchangeRateTextBox.EditValue = root.Element(New XElement("cursvalutar").Name).Value
            Catch : End Try

            Try
                ' Changing checkEdit1.Checked raises CheckedChanged, so OnCheckboxChanged runs. It
                ' disables textEdit5 and LinkedTextBox when the file says True and enables them
                ' for False. textEdit5 was filled just above, so it keeps the loaded value while
                ' disabled.
                checkEdit1.Checked = Boolean.Parse(root.Element(New XElement("ExceptImprumut").Name).Value)
            Catch : End Try

            Try
                textEdit12.EditValue = root.Element(New XElement("PretUnitarImprumut").Name).Value
            Catch : End Try

            Try
                VatTextBox.EditValue = root.Element(New XElement("tva").Name).Value
            Catch : End Try
            Try
                ' textEdit4 is orderEdits(1), and Number all turns the loaded vendor value into 2.
                textEdit4.EditValue = root.Element(New XElement("vendor").Name).Value
            Catch : End Try

            Try
                textEdit11.EditValue = root.Element(New XElement("Transporter").Name).Value
            Catch : End Try

            Try
                ' textEdit8 is orderEdits(2), so Number all gives it 3.
                textEdit8.EditValue = root.Element(New XElement("Taxa2").Name).Value
            Catch : End Try

            ' If AppHelper.ParseIntOrNull throws on the element text, the empty Catch leaves the
            ' lookup's current key in place.
            Try
                ' Lookups get the key from AppHelper.ParseIntOrNull rather than the raw element
                ' text.
                ClientLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("clientID").Name).Value)
            Catch : End Try
            Try
                ' FurnizorID goes into a plain text edit, not a lookup, so no integer conversion
                ' is done. textEdit9 is orderEdits(3) and becomes 4 under Number all.
                textEdit9.EditValue = root.Element(New XElement("FurnizorID").Name).Value
            Catch : End Try

            Try
                lookUpEdit2.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("lgcCom").Name).Value)
            Catch : End Try

            Try
                ' textEdit3, textEdit6 and textEdit16, filled in this block and the next two, are
                ' orderEdits entries numbered 5, 6 and 7 by Number all.
                textEdit3.EditValue = root.Element(New XElement("individual").Name).Value
            Catch : End Try
            Try
                textEdit6.EditValue = root.Element(New XElement("cantitatetotala").Name).Value
            Catch : End Try
            Try
                textEdit16.EditValue = root.Element(New XElement("nrmanip").Name).Value
            Catch : End Try
            ' textEdit15 is orderEdits(7) and gets 8 under Number all. HandlingUnitTextBox is
            ' filled from the same element but is not in orderEdits, so after Number all the two
            ' controls can differ.
            Try
                ' The "unitmanip" element also fills HandlingUnitTextBox further down, so
                ' renaming or removing it affects both controls.
                textEdit15.EditValue = root.Element(New XElement("unitmanip").Name).Value
            Catch : End Try

            Try
                MaterialTextBox.EditValue = root.Element(New XElement("matarial").Name).Value
            Catch : End Try
            Try
                ' textEdit13 is orderEdits(9), so Number all gives it 10.
                textEdit13.EditValue = root.Element(New XElement("cantitatetotalalegatura").Name).Value
            Catch : End Try

            Try
                CustomsTaxTextBox.EditValue = root.Element(New XElement("TaxaVamala").Name).Value
            Catch : End Try
            Try
                lookUpEdit3.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("MonedaTaxa").Name).Value)
            Catch : End Try

            Try
                ' SecondTextBox is orderEdits(11) and textEdit10 further down is orderEdits(12),
                ' so Number all gives them 12 and 13.
                SecondTextBox.EditValue = root.Element(New XElement("ClientTaxaVamala").Name).Value
            Catch : End Try
            Try
                FirstLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("MonedaTaxaClient").Name).Value)
            Catch : End Try

            Try
                textEdit10.EditValue = root.Element(New XElement("PretCatre_B").Name).Value
            Catch : End Try
            Try
                ' textEdit18 is not in orderEdits, but OnClearAllClicked resets it to a fixed
                ' text, so a loaded garantie value does not survive Clear all.
                textEdit18.EditValue = root.Element(New XElement("garantie").Name).Value
            Catch : End Try
            Try
                ' textEdit19 is orderEdits(13) and becomes 14 under Number all.
                textEdit19.EditValue = root.Element(New XElement("termenasteptare").Name).Value
            Catch : End Try

            Try
                ' SearchLookUp is the one lookup that OnFormLoad binds from the database with a
                ' search view, so this key is matched against those rows.
                SearchLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("Garantievalida").Name).Value)
            Catch : End Try

            Try
                ' FifthTextBox is orderEdits(14) and becomes 15 under Number all.
                FifthTextBox.EditValue = root.Element(New XElement("termenexpediere").Name).Value
            Catch : End Try
            Try
                ObservationsTextBox.EditValue = root.Element(New XElement("observatii").Name).Value
            Catch : End Try

            Try
                ' Written through Text rather than EditValue, as MonthTextBox is below.
                SixthTextBox.Text = root.Element(New XElement("utiliz").Name).Value
            Catch : End Try

            Try
                ' EighthTextBox is orderEdits(15) and SeventhTextBox, two blocks down, is
                ' orderEdits(16), so Number all gives them 16 and 17.
                EighthTextBox.EditValue = root.Element(New XElement("ProcUtilizator").Name).Value


            Catch : End Try

            Try
                ReferencePriceTextBox.EditValue = root.Element(New XElement("PretReferinta").Name).Value


            Catch : End Try

            Try
                SeventhTextBox.EditValue = root.Element(New XElement("PretDetashare").Name).Value
            Catch : End Try

            Try
                ' TwentiethTextBox is orderEdits(28), so Number all gives it 29.
                TwentiethTextBox.EditValue = root.Element(New XElement("PretMentenanta").Name).Value
            Catch : End Try

            Try
                PackagingPriceTextBox.EditValue = root.Element(New XElement("PretAmbalare").Name).Value
            Catch : End Try
            Try
                DeliveryPriceTextBox.EditValue = root.Element(New XElement("PretLivrareClient").Name).Value
            Catch : End Try

            Try
                UnpackingPriceTextBox.EditValue = root.Element(New XElement("PretDezambalare").Name).Value
            Catch : End Try

            Try
                ' ThirdTextBox is orderEdits(17) and becomes 18 under Number all.
                ThirdTextBox.EditValue = root.Element(New XElement("PretGestiune").Name).Value
            Catch : End Try

            Try
                OfficeRentTextBox.EditValue = root.Element(New XElement("PretChirieBirou").Name).Value
            Catch : End Try

            Try
                ' TwelfthTextBox, EleventhTextBox, TenthTextBox, NinthTextBox and FourthTextBox
                ' are filled in the same order as they sit in orderEdits, so Number all gives them
                ' 20 to 24.
                TwelfthTextBox.EditValue = root.Element(New XElement("PretSalariuAngajati").Name).Value
            Catch : End Try

            Try
                EleventhTextBox.EditValue = root.Element(New XElement("PretDirAdm").Name).Value
            Catch : End Try

            Try
                TenthTextBox.EditValue = root.Element(New XElement("PretTransportMec").Name).Value
            Catch : End Try

            Try
                NinthTextBox.EditValue = root.Element(New XElement("PretTransportAerian").Name).Value
            Catch : End Try

            Try
                FourthTextBox.EditValue = root.Element(New XElement("PretManipulariMarfa").Name).Value


            Catch : End Try

            Try
                ' FourteenthTextBox, FifteenthTextBox and SixteenthTextBox follow FourthTextBox in
                ' orderEdits, so Number all gives them 25, 26 and 27.
                FourteenthTextBox.EditValue = root.Element(New XElement("PretReferinta_1").Name).Value
            Catch : End Try


            Try
                FifteenthTextBox.EditValue = root.Element(New XElement("PretReferinta_2").Name).Value
            Catch : End Try


            Try
                SixteenthTextBox.EditValue = root.Element(New XElement("PretReferinta_3").Name).Value
            Catch : End Try


            Try
                FirstChpTextBox.EditValue = root.Element(New XElement("Chp_1").Name).Value
            Catch : End Try

            Try
                ' EighthLookUp and SeventhLookUp share one source, and OnFormLoad clears both to
                ' DBNull. On a fresh form, a missing DetashareClient or MentenantaClient element
                ' therefore leaves that lookup with no selection.
                EighthLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("DetashareClient").Name).Value)
            Catch : End Try
            Try
                SeventhLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("MentenantaClient").Name).Value)
            Catch : End Try

            Try
                ' NineteenthTextBox is orderEdits(36) and SeventeenthTextBox, two blocks down, is
                ' orderEdits(37), so Number all gives them 37 and 38.
                NineteenthTextBox.EditValue = root.Element(New XElement("Chp_2").Name).Value
            Catch : End Try


            Try
                SeventeenthTextBox.EditValue = root.Element(New XElement("Chp_3").Name).Value
            Catch : End Try

            Try
                FirstQuantityTextBox.EditValue = root.Element(New XElement("Cant_1").Name).Value
            Catch : End Try
            Try
                SecondQuantityTextBox.EditValue = root.Element(New XElement("Cant_2").Name).Value
            Catch : End Try

            Try
                MonthTextBox.Text = root.Element(New XElement("MN").Name).Value
            Catch : End Try

            Try
                ' FifthLookUp, FourthLookUp, ThirdLookUp and SecondLookUp are each bound from a
                ' file in OnFormLoad. Each takes its key through AppHelper.ParseIntOrNull, like
                ' the lookups above.
                FifthLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("AmbalareClient").Name).Value)
            Catch : End Try
            Try
                FourthLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("LivrareClient").Name).Value)
            Catch : End Try
            Try
                ThirdLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("AsigurareClient").Name).Value)
            Catch : End Try
            Try
                SecondLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(New XElement("EtichetareClient").Name).Value)
            Catch : End Try

            Try
                ' These check boxes follow the same Boolean.Parse rule as estoc. Any other text
                ' keeps the previous check state.
                SecondCheckBox.Checked = Boolean.Parse(root.Element(New XElement("ClientTransportMec").Name).Value)
            Catch : End Try

            Try
                AirTransportCheckBox.Checked = Boolean.Parse(root.Element(New XElement("ClientTransportAerian").Name).Value)
            Catch : End Try

            Try
                AdminCheckBox.Checked = Boolean.Parse(root.Element(New XElement("ClientDirAdm").Name).Value)
            Catch : End Try

            Try
                ContractNumberTextBox.EditValue = root.Element(New XElement("NrCtrBeneficiar").Name).Value
            Catch : End Try

            Try
                BeneficiaryTextBox.EditValue = root.Element(New XElement("DenumireClient1").Name).Value
            Catch : End Try

            Try
                AgencyCheckBox.Checked = Boolean.Parse(root.Element(New XElement("AgentieMuncA").Name).Value)
            Catch : End Try

            Try
                ShippingCheckBox.Checked = Boolean.Parse(root.Element(New XElement("ClientExpeditie").Name).Value)
            Catch : End Try

            Try
                ShippingTextBox.EditValue = root.Element(New XElement("Expeditie").Name).Value
            Catch : End Try

            Try
                FirstCheckBox.Checked = Boolean.Parse(root.Element(New XElement("PretContainer").Name).Value)
            Catch : End Try

            Try
                NoticesTextBox.EditValue = root.Element(New XElement("AVize").Name).Value
            Catch : End Try
            Try
                NpvTextBox.EditValue = root.Element(New XElement("NPV").Name).Value
            Catch : End Try
            Try
                NrvTextBox.EditValue = root.Element(New XElement("NRV").Name).Value
            Catch : End Try
            Try
                HubTextBox.EditValue = root.Element(New XElement("Hub").Name).Value
            Catch : End Try
            Try
                WeightRateTextBox.EditValue = root.Element(New XElement("TarifGreutate").Name).Value
            Catch : End Try

            Try
                UnpackingCodeTextBox.EditValue = root.Element(New XElement("cifdesp").Name).Value
            Catch : End Try
            Try
                ' Reads the same "unitmanip" element as textEdit15 above.
                HandlingUnitTextBox.EditValue = root.Element(New XElement("unitmanip").Name).Value
            Catch : End Try
            ' From here to the end of the list, the targets are not in orderEdits, so Clear all
            ' and Number all leave their loaded values alone.
            Try
                UnpackingTransportTextBox.EditValue = root.Element(New XElement("transportdespachetare").Name).Value
            Catch : End Try
            Try
                CarnetPriceTextBox.EditValue = root.Element(New XElement("pretcarnet").Name).Value
            Catch : End Try
            Try
                GuaranteePriceTextBox.EditValue = root.Element(New XElement("pretgarantie").Name).Value
            Catch : End Try
            Try
                StationPriceTextBox.EditValue = root.Element(New XElement("pretstatie").Name).Value
            Catch : End Try
            Try
                StorageTransportTextBox.EditValue = root.Element(New XElement("transportdepozitare").Name).Value
            Catch : End Try
            Try
                CustomsTransportTextBox.EditValue = root.Element(New XElement("transportvama").Name).Value
            Catch : End Try
            Try
                DomesticTransportTextBox.EditValue = root.Element(New XElement("transportintern").Name).Value
            Catch : End Try
            Try
                CalibrationTransportTextBox.EditValue = root.Element(New XElement("transportcalibrare").Name).Value
            Catch : End Try
            Try
                InspectionTextBox.EditValue = root.Element(New XElement("inspectie").Name).Value
            Catch : End Try
            Try
                RentTextBox.EditValue = root.Element(New XElement("chirie").Name).Value
            Catch : End Try
            Try
                CarrierTextBox.EditValue = root.Element(New XElement("transportator").Name).Value
            Catch : End Try
            Try
                OverweightFeeTextBox.EditValue = root.Element(New XElement("taxapeste").Name).Value
            Catch : End Try
            Try
                StorageFeeTextBox.EditValue = root.Element(New XElement("taxadepozitare").Name).Value
            Catch : End Try


        Catch exx As Exception

            ' Reached only by failures outside the per-field Try blocks, such as the file dialog
            ' or loading the document. The message shows the exception text after a fixed prefix.
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143528398) & exx.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' The Finally block is empty, so leaving here ends the method with no further steps.
            ' Fields assigned before the failure keep their values.
            Exit Sub
        Finally
        End Try
    End Sub

End Class
