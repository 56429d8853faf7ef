' Writes the current values of the form's editors into an XML file whose path comes from
' AppHelper.BrowseForSaveFile. SaveSettingsToXml streams one root element, and each child element
' holds one editor's value, written in a fixed order. Element names are resolved at run time by
' CallerVerifier.GetString2 from numeric keys. Each child is written inside its own guarded block,
' so a value that fails to convert or write is skipped and the rest still go out. A failure
' outside those blocks, such as being unable to create the file, ends the method with an error
' message box instead of reaching the caller.
Imports DevExpress.XtraEditors
Imports System.Xml

Partial Public NotInheritable Class DataEntryForm6
    Inherits XtraForm

    ''' <summary>
    ''' Takes no arguments and returns nothing, because it reads state directly from the form's
    ''' controls. Success gives no feedback. A failure is either swallowed inside a per-field block
    ''' or shown to the user by the outer Catch, so a caller cannot tell from the call whether a
    ''' file was written or which values made it in.
    ''' </summary>
    Private Sub SaveSettingsToXml()
        Try
            ' The prompt argument comes from CallerVerifier.GetString2, and the form's
            ' _pendingText is passed along unchanged; AppHelper decides how both are used. If the
            ' helper returned Nothing, calling Length would raise, and that exception would land
            ' in the outer Catch as an error message.
            Dim fileName As String = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144010948), _pendingText)

            ' An empty path ends the method quietly, with no file touched and no message shown.
            ' Only a non-empty path reaches the writer below.
            If fileName.Length() > 0 Then

                ' This XmlTextWriter constructor creates the file, or truncates it if it already
                ' exists, so earlier content at that path is lost once this line succeeds. Errors
                ' such as a denied or locked path are raised here and go straight to the outer
                ' Catch.
                Dim writer As New XmlTextWriter(fileName, System.Text.Encoding.UTF8)

                ' Passing True adds standalone="yes" to the XML declaration. The declaration also
                ' names the UTF-8 encoding given to the constructor.
                writer.WriteStartDocument(True)
                ' The formatting settings are applied before any element is written, so they take
                ' effect for the whole document. Each child then starts on its own line, indented
                ' under the root.
                writer.Formatting = Formatting.Indented
                ' Two spaces per nesting level, so every field element sits two spaces in from the
                ' root tag.
                writer.Indentation = 2

                ' This root element stays open through every field block and is closed by the
                ' WriteEndElement after the last one. All the children below are written inside
                ' it.
                writer.WriteStartElement(CallerVerifier.GetString2(-1143528368))
                ' Every field uses the same three steps inside its own Try with an empty Catch:
                ' open an element named by GetString2, write one value as text, and close the
                ' element. An exception in any step is discarded and execution moves to the next
                ' block, so one bad value cannot stop the file from being written.
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144163779))
                    ' WriteString expects a String while EditValue is an Object, so VB converts
                    ' the value implicitly at the call. When EditValue holds a String such as A&B,
                    ' WriteString escapes the markup characters and the file contains A&amp;B.
                    writer.WriteString(textEdit1.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143323445))
                    writer.WriteString(textEdit2.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144232891))
                    ' The date editor is read through Text, so when it is empty the element is
                    ' still written with whatever that empty display text is, rather than being
                    ' left out.
                    writer.WriteString(dateEdit1.Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563161))
                    ' Checked is a Boolean, and VB's implicit conversion to String turns it into
                    ' "True" or "False". This element therefore always holds one of those two
                    ' words, and the other checkbox blocks do the same.
                    writer.WriteString(checkEdit2.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563298))
                    writer.WriteString(textEdit5.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508193))
                    ' If EditValue holds a number rather than text, VB converts it using the
                    ' current culture. For example, 1234.5 is written as 1234,5 on a machine whose
                    ' culture uses a comma as the decimal separator.
                    writer.WriteString(ExchangeRateTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143171483))
                    writer.WriteString(checkEdit1.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143171479))
                    writer.WriteString(textEdit12.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505693))
                    writer.WriteString(VatTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508602))
                    writer.WriteString(textEdit4.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508980))
                    writer.WriteString(textEdit11.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508975))
                    writer.WriteString(textEdit8.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144233979))
                    ' Lookup editors are not read through EditValue here.
                    ' AppHelper.GetLookUpValueOrNull supplies the value, and whatever it returns
                    ' is converted to text implicitly in the same way as the plain editors.
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(ClientLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508488))
                    writer.WriteString(textEdit9.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143998369))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(lookUpEdit2, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508557))
                    writer.WriteString(textEdit3.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508524))
                    writer.WriteString(textEdit6.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508960))
                    writer.WriteString(textEdit16.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508837))
                    writer.WriteString(textEdit15.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508802))
                    writer.WriteString(MaterialTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508771))
                    writer.WriteString(textEdit13.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508791))
                    writer.WriteString(CustomsTaxTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144231981))
                    ' Every GetLookUpValueOrNull call in this method passes False as its second
                    ' argument, so all the lookup fields are read with the same setting.
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(lookUpEdit3, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143509245))
                    writer.WriteString(SecondTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144232081))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(FirstLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563968))
                    writer.WriteString(textEdit10.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508641))
                    writer.WriteString(textEdit18.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143564250))
                    writer.WriteString(textEdit19.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144227774))
                    ' This search lookup goes through a different helper,
                    ' AppHelper.GetSearchLookUpText, unlike the GetLookUpValueOrNull calls used
                    ' for the other lookups.
                    writer.WriteString(AppHelper.GetSearchLookUpText(SearchLookUp))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507948))
                    writer.WriteString(FifthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143509018))
                    ' This editor is saved from Text rather than EditValue, like the date editor
                    ' above and GetSixthTextBox and MonthTextBox below. Its stored form
                    ' follows what the editor displays.
                    writer.WriteString(ObservationsTextBox.Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143518902))
                    writer.WriteString(SixthTextBox.Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520090))
                    ' The order of the blocks is the order of the child elements in the file.
                    ' Moving a block changes only where its element appears, and adding a block
                    ' adds one element without affecting the others.
                    writer.WriteString(EighthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143521270))
                    writer.WriteString(ReferencePriceTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520036))
                    writer.WriteString(SeventhTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519680))
                    writer.WriteString(TwentiethTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519542))
                    writer.WriteString(PackagingPriceTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519603))
                    writer.WriteString(DeliveryPriceTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519928))
                    writer.WriteString(UnpackingPriceTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520176))
                    writer.WriteString(ThirdTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520139))
                    writer.WriteString(OfficeRentTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520156))
                    writer.WriteString(TwelfthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520108))
                    writer.WriteString(EleventhTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520123))
                    writer.WriteString(TenthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520073))
                    writer.WriteString(NinthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520187))
                    writer.WriteString(FourthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520061))
                    writer.WriteString(FourteenthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520497))
                    writer.WriteString(FifteenthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520420))
                    writer.WriteString(SixteenthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520672))
                    writer.WriteString(FirstChpTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519628))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(EighthLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519490))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(SeventhLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519647))
                    writer.WriteString(NineteenthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519509))
                    writer.WriteString(SeventeenthTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143521256))
                    ' Whole numbers convert without group separators, so an EditValue of 1500 is
                    ' written as 1500 whatever the culture.
                    writer.WriteString(FirstQuantityTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143323488))
                    writer.WriteString(SecondQuantityTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144250294))
                    ' These four lookup blocks follow the same helper pattern as the earlier ones.
                    ' A failure in any one of them skips only that element.
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(FifthLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144234168))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(FourthLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144234065))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(ThirdLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144234482))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(SecondLookUp, False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144209072))
                    writer.WriteString(MonthTextBox.Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144273797))
                    ' The remaining checkbox elements are mixed in among the text fields instead
                    ' of grouped together, so the file follows the block order rather than the
                    ' type of control.
                    writer.WriteString(SecondCheckBox.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519804))
                    writer.WriteString(AirTransportCheckBox.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505049))
                    writer.WriteString(AdminCheckBox.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143504906))
                    ' If EditValue holds a String, no numeric conversion happens, so a value such
                    ' as 00123 keeps its leading zeros in the file.
                    writer.WriteString(ContractNumberTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143504928))
                    writer.WriteString(BeneficiaryTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505532))
                    writer.WriteString(AgencyCheckBox.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505697))
                    writer.WriteString(ShippingCheckBox.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505678))
                    writer.WriteString(ShippingTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143518724))
                    writer.WriteString(FirstCheckBox.Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506631))
                    ' Indentation is added only between elements, so any line breaks or spaces
                    ' inside this value are written as they are, inside the element's text.
                    writer.WriteString(NoticesTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506562))
                    writer.WriteString(NpvTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506509))
                    writer.WriteString(NrvTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506448))
                    writer.WriteString(HubTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506891))
                    writer.WriteString(WeightRateTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506870))
                    ' Like every field block, a value that cannot be converted to a String here is
                    ' dropped from the file without any message to the user.
                    writer.WriteString(UnpackingCodeTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506801))
                    writer.WriteString(HandlingUnitTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506740))
                    writer.WriteString(UnpackingTransportTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507199))
                    writer.WriteString(CarnetPriceTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507135))
                    writer.WriteString(GuaranteePriceTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507071))
                    writer.WriteString(StationPriceTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507007))
                    writer.WriteString(StorageTransportTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507455))
                    writer.WriteString(CustomsTransportTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507391))
                    writer.WriteString(DomesticTransportTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507327))
                    writer.WriteString(CalibrationTransportTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507263))
                    writer.WriteString(InspectionTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507711))
                    writer.WriteString(RentTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507647))
                    writer.WriteString(CarrierTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507583))
                    writer.WriteString(OverweightFeeTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507519))
                    ' This is the last field block. From here on only the closing calls remain,
                    ' and they sit outside any per-field guard.
                    writer.WriteString(StorageFeeTextBox.EditValue)
                    writer.WriteEndElement()
                Catch : End Try

                ' Closes the root element opened before the first field block.
                writer.WriteEndElement()
                ' Ends the document, closing any element that is still open, so the output ends
                ' with the root's closing tag.
                writer.WriteEndDocument()
                ' Close flushes the buffered output and releases the file. Until this line runs,
                ' the file on disk may be incomplete and still held open by the writer.
                writer.Close()
            End If
        Catch ex As Exception

            ' The message text is a GetString2 prefix followed by the exception's Message, and
            ' only the caption passes through TranslationModule.Translate. The box has a single OK
            ' button and an error icon, and after it the method returns normally, so the caller
            ' never sees the exception.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528410) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
