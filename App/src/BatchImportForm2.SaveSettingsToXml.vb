' Writes the form's current field values to an XML file the user picks, as one root element
' holding fifty child elements, one per control. SaveSettingsToXml gets a path from
' AppHelper.BrowseForSaveFile and opens an XmlTextWriter on it with UTF-8 encoding and two-space
' indentation. It then writes the root and the fifty children in a fixed order, and finally closes
' the root, the document and the file. Element names and the error text come from
' CallerVerifier.GetString2 with fixed numeric arguments, so no name appears literally here.
' HandleButtonClick does nothing but call LoadSettingsFromXml with False.
Imports System.Text
Imports System.Xml
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchImportForm2
    Inherits XtraForm

    ''' <summary>
    ''' Saves the settings on request, to the file chosen in the save dialog. Any exception that
    ''' escapes the per-field blocks is reported below in a message box.
    ''' </summary>
    Private Sub SaveSettingsToXml()
        Try
            ' The returned string is the target path; if it were Nothing, the Length test below
            ' would throw and the outer Catch would show the message box.
            Dim fileName As String = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144010948), _filePath)
            ' A zero-length result writes nothing and leaves any existing file untouched, because
            ' the writer is created only inside this branch.
            If fileName.Length > 0 Then
                ' Constructing XmlTextWriter with a file name creates the file or overwrites an
                ' existing one, and Encoding.UTF8 puts a byte order mark at the start; the writer
                ' keeps the file open until Close at the end.
                Dim writer As New XmlTextWriter(fileName, Encoding.UTF8)
                ' Passing True writes the XML declaration with standalone="yes"; it has to come
                ' before any element is written.
                writer.WriteStartDocument(True)
                ' Formatting is set after the declaration but before the first element, so every
                ' element below is indented; Indentation = 2 means two IndentChar characters,
                ' spaces by default, per nesting level.
                writer.Formatting = Formatting.Indented
                writer.Indentation = 2
                Try
                    ' Opens the single root element that wraps every field; it stays open until
                    ' the WriteEndElement after the last field block.
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143510273))
                Catch ex As Exception
                End Try
                ' Each field block opens an element, writes the control's value as text and closes
                ' it, inside its own Try so that one failing field does not stop the rest. CStr on
                ' an EditValue of Nothing yields Nothing, and WriteString with Nothing writes no
                ' text, so an empty control gives an empty element rather than an error. The
                ' writer escapes characters such as < and & in the text.
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144163779))
                    writer.WriteString(CStr(MainTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143323445))
                    writer.WriteString(CStr(SecondTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144232891))
                    ' Uses the control's Text rather than its EditValue, so the date is saved as
                    ' the string the control displays, in whatever format it shows.
                    writer.WriteString(StartDate.Text)
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144293758))
                    ' The text comes from AppHelper.GetLookUpValueOrNull with False as the second
                    ' argument; whatever string it returns becomes the element text, and a Nothing
                    ' result gives an empty element, as with the text boxes.
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(MainLookUp, False))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563161))
                    ' CStr on a Boolean gives "True" or "False", so this check box state is stored
                    ' as one of those words; the other two check box fields below work the same
                    ' way.
                    writer.WriteString(CStr(ThirdCheckBox.Checked))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563298))
                    writer.WriteString(CStr(FifthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                ' Fields are written in exactly the order of these blocks, which follows neither
                ' control name nor control type; any reader that relies on element position rather
                ' than element name depends on this order staying the same.
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143171483))
                    writer.WriteString(CStr(SecondCheckBox.Checked))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143171479))
                    writer.WriteString(CStr(TwentySeventhTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563275))
                    writer.WriteString(CStr(FourthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563928))
                    writer.WriteString(CStr(TwentyFifthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563296))
                    writer.WriteString(CStr(ThirdTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563877))
                    writer.WriteString(CStr(ThirtyFirstTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563755))
                    writer.WriteString(CStr(SixthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563896))
                    writer.WriteString(CStr(ThirtiethTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563736))
                    writer.WriteString(CStr(TenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144339634))
                    ' Second of the three lookup fields, read through the same helper with False;
                    ' the lookups are not adjacent in the output, so their place in the file comes
                    ' only from where their blocks sit in this list.
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(SecondLookUp, False))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563717))
                    writer.WriteString(CStr(EleventhTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144339952))
                    ' Third lookup field, handled exactly like the two before it.
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(ThirdLookUp, False))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563767))
                    writer.WriteString(CStr(EighthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563843))
                    writer.WriteString(CStr(EmailEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563704))
                    writer.WriteString(CStr(NineteenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563864))
                    writer.WriteString(CStr(PhoneEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563654))
                    writer.WriteString(CStr(SeventhTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563814))
                    writer.WriteString(CStr(NinthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563625))
                    writer.WriteString(CStr(SeventeenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563785))
                    writer.WriteString(CStr(NameEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563919))
                    writer.WriteString(CStr(TwentyFourthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563808))
                    writer.WriteString(CStr(ThirtyFifthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563772))
                    writer.WriteString(CStr(FifteenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143564265))
                    writer.WriteString(CStr(ThirtyFourthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563683))
                    writer.WriteString(CStr(TwentiethTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143512358))
                    writer.WriteString(CStr(RemarksEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143564284))
                    writer.WriteString(CStr(ThirtyThirdTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563968))
                    writer.WriteString(CStr(TwentyThirdTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143564236))
                    writer.WriteString(CStr(ThirtySecondTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563052))
                    ' Third and last check box field, written as "True" or "False" like the other
                    ' two.
                    writer.WriteString(CStr(MainCheckBox.Checked))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144123753))
                    writer.WriteString(CStr(TwelfthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563067))
                    writer.WriteString(CStr(SixteenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563486))
                    writer.WriteString(CStr(EighteenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563471))
                    writer.WriteString(CStr(TwentyFirstTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563437))
                    writer.WriteString(CStr(TwentyNinthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563520))
                    writer.WriteString(CStr(TwentySecondTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563455))
                    writer.WriteString(CStr(TwentyEighthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563018))
                    writer.WriteString(CStr(TwentySixthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563406))
                    writer.WriteString(CStr(ReferenceEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563502))
                    writer.WriteString(CStr(ThirteenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563422))
                    writer.WriteString(CStr(ExtraEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563038))
                    writer.WriteString(CStr(FourteenthTextBox.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563362))
                    writer.WriteString(CStr(NoteEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                ' Last of the fifty field blocks; a block added after it still lands inside the
                ' root, because the root is closed only on the next line.
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143564250))
                    writer.WriteString(CStr(FilterEdit.EditValue))
                    writer.WriteEndElement()
                Catch ex As Exception
                End Try
                ' Closes the root opened before the first field block; WriteEndDocument below also
                ' closes any element that is still open.
                writer.WriteEndElement()
                writer.WriteEndDocument()
                ' Close flushes the buffered XML to the file and releases it; until this call the
                ' file on disk may be incomplete.
                writer.Close()
            End If
        Catch ex As Exception
            ' The message text is a fixed prefix from GetString2 joined directly to the exception
            ' message, and only the caption goes through TranslationModule.Translate, so the
            ' prefix itself is not translated; MessageBoxIcon.Hand shows the error icon.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143510307) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Ignores sender and e and only calls LoadSettingsFromXml with False; it never calls
    ''' SaveSettingsToXml.
    ''' </summary>
    Private Sub HandleButtonClick(sender As System.Object, e As System.EventArgs)
        LoadSettingsFromXml(False)
    End Sub
End Class
