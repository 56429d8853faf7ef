' Exports the form's current control values to one XML file. ExportSettings runs ValidateInputs,
' asks AppHelper.BrowseForSaveFile for a path using the form's _pendingLookupKey, and then writes
' the whole file through a single XmlTextWriter, from the declaration to Close. Each control
' becomes one child element of the root. Its text comes by one of a few routes: Text, EditValue
' through CStr or Convert.ToString, Checked through CStr, Color.Name, or an AppHelper or
' GridHelper call. Element names, the save dialog's argument and the error caption all come from
' CallerVerifier.GetString2, and the error caption is also passed through
' TranslationModule.Translate.
#Region "Imports"
Imports System.Xml
Imports DevExpress.XtraEditors
#End Region

Partial Public NotInheritable Class SettingsForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Saving Method"

    ''' <summary>
    ''' Writes every option on this form as one child element of a single root element in an XML
    ''' file the user chooses. Nothing is written when validation fails or no path is chosen. Each
    ''' field is written in its own Try block, so an exception from one control does not stop the
    ''' rest. The outer Try only sees failures in validation, the path prompt, file creation, the
    ''' root element and closing the document, and it reports them in a message box.
    ''' </summary>
    Private Sub ExportSettings()

        ' This outer handler is the only place an error reaches the user. The per-field handlers
        ' below swallow their exceptions without any message.
        Try

            '********** Check if form is OK *********************************
            If Not ValidateInputs() Then Exit Sub

            ' Writer is assigned only inside the If below, so every use of it must stay inside
            ' that block. Validation has already passed by this point, so an invalid form never
            ' opens the save dialog or creates a file.
            Dim Writer As XmlTextWriter
            ' The result of this dialog decides whether anything is written at all. The second
            ' argument is passed through unchanged.
            Dim exportPath As String = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144010948), _pendingLookupKey)
            ' An empty path ends the method silently: no file is created and no message is shown.
            ' Length is read directly, so a Nothing result would throw here and be reported by the
            ' outer handler.
            If exportPath.Length > 0 Then

                ' This constructor creates the file and replaces any existing file at that path. A
                ' missing folder, a read-only or locked file, or a denied path throws here, before
                ' any content is written, and the outer handler shows the error. Encoding.UTF8
                ' makes the file start with a UTF-8 byte order mark.
                Writer = New XmlTextWriter(
                    exportPath,
                    System.Text.Encoding.UTF8
                )

                '*************** Write Starting Element *************************
                Writer.WriteStartDocument(True)
                ' WriteStartDocument(True) above adds standalone="yes" to the declaration.
                ' Formatting is set after that call but before the first element, so every element
                ' from the root down is indented.
                Writer.Formatting = Formatting.Indented
                ' Two indent characters are used per nesting level. The default indent character
                ' is a space, so each child of the root starts with two spaces.
                Writer.Indentation = 2

                ' This is the single root element. Every field below becomes its child, and it
                ' stays open until the WriteEndElement after the last field. XML allows only one
                ' root, so no field may be written after that end call.
                Writer.WriteStartElement(CallerVerifier.GetString2(-1142273311))

                ' Each field follows the same three steps: open the element, write the control
                ' value as text, and close the element. The Try around those three steps is what
                ' keeps one failing control from affecting the remaining fields. WriteString
                ' escapes characters such as <, > and &, so free text cannot break the markup.
                ' Element names come from CallerVerifier.GetString2, and the order of these blocks
                ' is the order of the elements in the file.
                Try
                    ' As the first child, this element follows the root start tag directly. With
                    ' the indenting set above, it sits on its own line one level inside the root.
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144377328))
                    ' Text is written exactly as the control shows it, with no conversion. An
                    ' empty box still produces the element, with no text inside it.
                    Writer.WriteString(SupplierTextEdit.Text)
                    ' WriteEndElement closes the innermost open element, which is the one opened
                    ' in this same block. When all three calls succeed, the writer is back at root
                    ' depth, so the next block writes a sibling rather than a nested child.
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' From this block on, only two things change from block to block: the number
                ' passed to GetString2 for the element name, and the route that turns the
                ' control's value into a string.
                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143059553))
                    ' Convert.ToString gives an empty string when EditValue is Nothing, so the
                    ' element is still closed. Fields read with CStr behave similarly, because
                    ' CStr returns Nothing for a Nothing value instead of throwing.
                    Writer.WriteString(Convert.ToString(OptionTextEdit1.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' Convert.ToString and CStr differ on an EditValue whose type has no built-in
                ' string conversion. Convert.ToString falls back to the object's own ToString,
                ' while CStr throws InvalidCastException, which the empty Catch absorbs.
                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143059602))
                    ' Convert.ToString formats numbers with the current culture, so a Decimal 2.5
                    ' is written as 2.5 or 2,5, just as with CStr. A String EditValue passes
                    ' through with its text unchanged.
                    Writer.WriteString(Convert.ToString(ReportTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143059529))
                    ' GetTwentyFirstTextEdit is the third of the opening Convert.ToString reads,
                    ' so a cleared editor whose EditValue is Nothing still yields an element with
                    ' no text.
                    Writer.WriteString(Convert.ToString(GetTwentyFirstTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143059581))
                    ' OptionTextEdit2 ends the opening run of Convert.ToString reads. The blocks
                    ' after it switch to AppHelper calls for the lookups.
                    Writer.WriteString(Convert.ToString(OptionTextEdit2.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' The result of GetLookUpValueOrNull goes straight into WriteString, with no CStr
                ' or Convert step. A Nothing result writes no text, and the next line still closes
                ' the element.
                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144118778))
                    ' The lookup is read through AppHelper.GetLookUpValueOrNull rather than
                    ' through EditValue. Every lookup read this way in this method passes False as
                    ' the second argument.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(ThemeLookUp, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144342837))
                    ' _lookUpEdit7 is read with the same helper and the same False flag as
                    ' ThemeLookUp just above, so the two elements carry the same kind of text.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(_lookUpEdit7, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' An exception from GetSearchLookUpText lands in this block's empty Catch. Only
                ' the search lookup's element is affected, and the export goes on with
                ' ProfileLookUp.
                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144216835))
                    ' Unlike the other lookups, the search lookup is written through
                    ' AppHelper.GetSearchLookUpText rather than GetLookUpValueOrNull.
                    Writer.WriteString(AppHelper.GetSearchLookUpText(ServerSearchLookUp))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144396810))
                    ' ProfileLookUp and SortLookUp continue the helper-based lookups. Neither
                    ' block reads EditValue directly, so the text in the file is whatever the
                    ' helper returns.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(ProfileLookUp, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144853197))
                    ' This method adds no formatting of its own to SortLookUp's text. What reaches
                    ' the file depends entirely on GetLookUpValueOrNull.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(SortLookUp, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144355584))
                    ' Text is written without trimming, so leading or trailing spaces typed into
                    ' the filter box reach the file unchanged. Indented formatting adds no
                    ' whitespace inside an element's text.
                    Writer.WriteString(FilterTextBox.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144355564))
                    ' SearchTextBox is read by Text, like the filter box above, so a value such as
                    ' 007 stays 007 instead of being turned into a number.
                    Writer.WriteString(SearchTextBox.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144112021))
                    ' _lookUpEdit1, StatusLookUp and _lookUpEdit2 form another run of helper-based
                    ' lookups, all passing False as the second argument.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(_lookUpEdit1, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143058899))
                    ' StatusLookUp sits between two underscore-named lookups and is read the same
                    ' way as they are.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(StatusLookUp, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143058849))
                    ' _lookUpEdit2 closes that three-lookup run before the GetLookUpEdit group.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(_lookUpEdit2, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144149713))
                    ' GetLookUpEdit78, GetLookUpEdit80 and GetLookUpEdit82 are written in this
                    ' order, which is also the order of their elements in the file.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetLookUpEdit78, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144226630))
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetLookUpEdit80, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144397593))
                    ' GetLookUpEdit82 is the last helper-based lookup before the first check box
                    ' field.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetLookUpEdit82, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' GetSecondCheckEdit is the first Checked value in the export. From here on, check
                ' box fields are spread through the rest of the file rather than kept in one
                ' group.
                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144344265))
                    ' CStr of a Boolean always gives "True" or "False", whatever the current
                    ' culture, so check box elements hold only one of those two words.
                    Writer.WriteString(CStr(GetSecondCheckEdit.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069882))
                    ' Checked is read as a Boolean, so no third state of the check box can reach
                    ' the file. Only the two words that CStr gives for a Boolean appear.
                    Writer.WriteString(CStr(_checkEdit12.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' This starts empty so that the element below is still written when joining the
                ' grid rows fails.
                Dim itemsText As String = String.Empty
                ' The join result replaces the empty default only when JoinAllRowValues returns
                ' without throwing. On an exception, itemsText keeps String.Empty.
                Try
                    ' The join has its own Try, separate from the element write. A grid failure
                    ' therefore leaves the text empty instead of dropping the element.
                    itemsText = GridHelper.JoinAllRowValues(ItemsGridView, CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144028248))
                Catch ex As Exception

                End Try
                ' This block is always reached, whether or not the join above succeeded.
                Try
                    ' This element is written from whatever itemsText holds at this point, so its
                    ' name and its place in the file do not depend on the grid join.
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057715))
                    Writer.WriteString(itemsText)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' An Integer EditValue gives plain digits with no group separators, so 1000 is
                ' written as 1000, never 1,000.
                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144517773))
                    ' EditValue is an Object, and CStr formats a numeric value using the current
                    ' culture. For example, 2.5 is written as "2.5" or as "2,5" depending on the
                    ' machine settings. CStr of Nothing gives Nothing rather than an exception.
                    Writer.WriteString(CStr(RetrySpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144517823))
                    ' TimeoutSpinEdit is one of two timeout-named sources. TimeoutTextBox near the
                    ' end is read by Text and written under its own element.
                    Writer.WriteString(CStr(TimeoutSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057798))
                    ' ImportTextBox is read through CStr. A String EditValue passes through
                    ' unchanged, while Nothing reaches WriteString as Nothing and leaves the
                    ' element without text.
                    Writer.WriteString(CStr(ImportTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057760))
                    ' NoteTextBox follows ImportTextBox and is read the same way, through CStr of
                    ' EditValue.
                    Writer.WriteString(CStr(NoteTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057783))
                    ' EnabledCheckEdit sits between the note field and the history grid, so its
                    ' element appears between theirs in the file.
                    Writer.WriteString(CStr(EnabledCheckEdit.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' This follows the same pattern as the items grid: it starts empty so the element
                ' is written even if the join fails.
                Dim historyText As String = String.Empty
                Try
                    ' The third argument matches the one used for the items grid; the second
                    ' argument differs.
                    historyText = GridHelper.JoinAllRowValues(HistoryGridView, CallerVerifier.GetString2(-1142266790), CallerVerifier.GetString2(-1144028248))
                Catch ex As Exception

                End Try
                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144204765))
                    ' historyText is used only by this block, so its value affects this one
                    ' element and nothing else in the export.
                    Writer.WriteString(historyText)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057776))
                    ' VisibleCheckEdit is written straight after the history grid's element.
                    Writer.WriteString(CStr(VisibleCheckEdit.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057868))
                    ' ColorTextBox is a text editor read through CStr, so it holds typed text
                    ' rather than a Color.Name value like the colour editors further down.
                    Writer.WriteString(CStr(ColorTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057512))
                    ' GetTextEdit6 opens a run of five editors read through CStr. A String
                    ' EditValue is written exactly as stored.
                    Writer.WriteString(CStr(GetTextEdit6.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057575))
                    Writer.WriteString(CStr(GetTextEdit12.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057547))
                    ' OptionTextEdit3, GetTextEdit8 and OptionTextEdit4 complete that run of five
                    ' before the raw-key lookups begin.
                    Writer.WriteString(CStr(OptionTextEdit3.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057556))
                    Writer.WriteString(CStr(GetTextEdit8.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057618))
                    ' OptionTextEdit4 is the last of the five CStr text editors. A Nothing
                    ' EditValue here gives an empty element, as in the rest of the run.
                    Writer.WriteString(CStr(OptionTextEdit4.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057895))
                    ' This lookup and the similar ones after it write their raw EditValue through
                    ' CStr instead of through GetLookUpValueOrNull. The stored text is therefore
                    ' whatever CStr makes of the key object.
                    Writer.WriteString(CStr(FontLookUp.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057427))
                    ' If SizeLookUp's key is an Integer, the element holds plain digits such as
                    ' 42. A key of a type that CStr cannot convert throws InvalidCastException,
                    ' which the empty Catch absorbs.
                    Writer.WriteString(CStr(SizeLookUp.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057418))
                    ' StyleLookUp's key takes the same CStr path, so a String key is written
                    ' verbatim.
                    Writer.WriteString(CStr(StyleLookUp.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068642))
                    ' lookUpEdit51 continues the raw-key lookups. When its EditValue is Nothing,
                    ' CStr gives Nothing and no text is written.
                    Writer.WriteString(CStr(lookUpEdit51.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057467))
                    Writer.WriteString(CStr(GetLookUpEdit3.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057489))
                    Writer.WriteString(CStr(GetFirstLookUpEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070673))
                    ' _lookUpEdit4 ends the raw-key lookups. A check box and two Convert.ToString
                    ' text editors come next.
                    Writer.WriteString(CStr(_lookUpEdit4.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057526))
                    ' ShowHintCheckEdit separates the raw-key lookups from the two
                    ' Convert.ToString text editors.
                    Writer.WriteString(CStr(ShowHintCheckEdit.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143059588))
                    ' TitleTextBox2, NameTextBox and CountSpinEdit begin a group shaped text,
                    ' text, spin, three colours, check. For a Nothing EditValue, Convert.ToString
                    ' gives an empty string where CStr would give Nothing, and either way the
                    ' element has no text.
                    Writer.WriteString(Convert.ToString(TitleTextBox2.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143059647))
                    ' NameTextBox is the last Convert.ToString read until TooltipTextBox, much
                    ' further down.
                    Writer.WriteString(Convert.ToString(NameTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057699))
                    ' A Decimal EditValue keeps its scale through CStr, so a count stored as 3.00
                    ' is written as 3.00, not 3.
                    Writer.WriteString(CStr(CountSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057408))
                    ' Color.Name gives the known name for a colour created from a known colour,
                    ' such as Color.Red giving "Red". A colour built from ARGB values gives
                    ' lowercase hex with no prefix, even when it matches a named colour. For
                    ' example, alpha 255, red 255, green 0, blue 0 gives "ffff0000", and alpha
                    ' 255, red 18, green 52, blue 86 gives "ff123456".
                    Writer.WriteString(_colorEdit52.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056917))
                    ' Color.Empty has neither a name nor a non-zero value, so it is written as 0.
                    Writer.WriteString(OptionColorEdit1.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056898))
                    ' A colour taken from a system colour keeps its name, so SystemColors.Window
                    ' is written as Window.
                    Writer.WriteString(_colorEdit54.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056960))
                    ' _checkEdit44 closes the first text, text, spin, three colours, check group.
                    ' The same shape repeats several times below.
                    Writer.WriteString(CStr(_checkEdit44.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057653))
                    ' GetTextEdit18, GetTextEdit16 and GetSpinEdit142 start the second group of
                    ' that shape.
                    Writer.WriteString(CStr(GetTextEdit18.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057647))
                    Writer.WriteString(CStr(GetTextEdit16.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057154))
                    ' GetSpinEdit142 is read through CStr like the other spin editors. A cleared
                    ' spin editor whose EditValue is Nothing gives an element with no text.
                    Writer.WriteString(CStr(GetSpinEdit142.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056944))
                    ' Color.Name writes an unnamed colour's value as hex with no padding, so alpha
                    ' 0, red 0, green 0, blue 255 gives ff, not 000000ff.
                    Writer.WriteString(_colorEdit58.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056968))
                    ' _colorEdit62 is written before _colorEdit60. Element order follows these
                    ' blocks, not the numeric suffixes.
                    Writer.WriteString(_colorEdit62.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057024))
                    Writer.WriteString(_colorEdit60.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057041))
                    ' _checkEdit45 ends the second group.
                    Writer.WriteString(CStr(_checkEdit45.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057191))
                    ' _textEdit25, OptionTextEdit5 and _spinEdit21 start the third group of the
                    ' same shape.
                    Writer.WriteString(CStr(_textEdit25.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057239))
                    Writer.WriteString(CStr(OptionTextEdit5.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057224))
                    ' The text for _spinEdit21 depends on the numeric type that CStr receives. An
                    ' Integer gives digits with no separators, and a Decimal uses the current
                    ' culture's decimal separator.
                    Writer.WriteString(CStr(_spinEdit21.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057028))
                    ' An ARGB colour with all four components zero gives 0, the same text as
                    ' Color.Empty, so those two cases look identical in the file.
                    Writer.WriteString(_colorEdit46.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057087))
                    ' OptionColorEdit2 sits between two underscore-named colour editors and is
                    ' read the same way, through Color.Name.
                    Writer.WriteString(OptionColorEdit2.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057066))
                    Writer.WriteString(_colorEdit48.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057094))
                    ' _checkEdit43 ends the third group.
                    Writer.WriteString(CStr(_checkEdit43.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057280))
                    ' _textEdit33, OptionTextEdit6 and GetSpinEdit292 start the fourth group.
                    Writer.WriteString(CStr(_textEdit33.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057264))
                    Writer.WriteString(CStr(OptionTextEdit6.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057305))
                    ' GetSpinEdit292 fills the spin position of the fourth group.
                    Writer.WriteString(CStr(GetSpinEdit292.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057320))
                    ' Alpha 255 with red, green and blue all 255 gives ffffffff when the colour
                    ' was built from ARGB values, but White when it came from the named colour.
                    Writer.WriteString(_colorEdit41.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057292))
                    Writer.WriteString(_colorEdit36.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057364))
                    ' _colorEdit38 is the third colour of the fourth group.
                    Writer.WriteString(_colorEdit38.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057353))
                    ' GetCheckEdit402 ends the fourth group.
                    Writer.WriteString(CStr(GetCheckEdit402.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057100))
                    ' GetFirstTextEdit, UserTextBox and OptionTextEdit7 give this fifth group
                    ' three text fields before the spin, one more than the groups above.
                    Writer.WriteString(CStr(GetFirstTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057847))
                    Writer.WriteString(CStr(UserTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057826))
                    Writer.WriteString(CStr(OptionTextEdit7.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057886))
                    ' LimitSpinEdit fills the spin position of the fifth group.
                    Writer.WriteString(CStr(LimitSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143057121))
                    ' Color.Transparent is a known colour, so it is written as Transparent rather
                    ' than as hex, even though its alpha is zero.
                    Writer.WriteString(GetColorEdit65.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056672))
                    Writer.WriteString(GetColorEdit69.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056695))
                    Writer.WriteString(OptionColorEdit3.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056687))
                    ' GetCheckEdit64 ends the fifth group.
                    Writer.WriteString(CStr(GetCheckEdit64.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144261475))
                    ' _textEdit76 and _textEdit74 start a group with a different shape: a spin,
                    ' then a single colour, then another text editor, then a check.
                    Writer.WriteString(CStr(_textEdit76.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144261531))
                    Writer.WriteString(CStr(_textEdit74.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144261556))
                    ' _spinEdit81 follows the two text editors and is read through CStr.
                    Writer.WriteString(CStr(_spinEdit81.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144261571))
                    ' GetColorEdit78 is the only colour in this group.
                    Writer.WriteString(GetColorEdit78.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144261547))
                    ' _textEdit19 comes after the colour here, not before the spin.
                    Writer.WriteString(CStr(_textEdit19.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144261627))
                    ' GetCheckEdit80 closes the group.
                    Writer.WriteString(CStr(GetCheckEdit80.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054532))
                    ' OptionTextEdit9, OptionTextEdit10 and OptionSpinEdit1 return to the text,
                    ' text, spin, three colours, check shape.
                    Writer.WriteString(CStr(OptionTextEdit9.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054585))
                    Writer.WriteString(CStr(OptionTextEdit10.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070487))
                    Writer.WriteString(CStr(OptionSpinEdit1.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070479))
                    ' OptionColorEdit4, OptionColorEdit5 and OptionColorEdit6 are written in
                    ' ascending order.
                    Writer.WriteString(OptionColorEdit4.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070504))
                    Writer.WriteString(OptionColorEdit5.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070553))
                    Writer.WriteString(OptionColorEdit6.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070579))
                    ' _checkEdit4 closes this group before a long run of text editors read through
                    ' CStr.
                    Writer.WriteString(CStr(_checkEdit4.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056893))
                    ' OptionTextEdit11 opens a run of twenty text editors read through CStr. In
                    ' each, a String EditValue is written unchanged and Nothing leaves the element
                    ' empty.
                    Writer.WriteString(CStr(OptionTextEdit11.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056877))
                    ' GetFifthTextEdit, GetFourthTextEdit, GetThirdTextEdit and GetSecondTextEdit
                    ' are written in descending order of their ordinal names, and the file keeps
                    ' that order.
                    Writer.WriteString(CStr(GetFifthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056403))
                    Writer.WriteString(CStr(GetFourthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056397))
                    Writer.WriteString(CStr(GetThirdTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056446))
                    Writer.WriteString(CStr(GetSecondTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056431))
                    ' GetTwelfthTextEdit is written before GetEleventhTextEdit.
                    Writer.WriteString(CStr(GetTwelfthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056475))
                    Writer.WriteString(CStr(GetEleventhTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056498))
                    Writer.WriteString(CStr(OptionTextEdit12.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056486))
                    Writer.WriteString(CStr(OptionTextEdit13.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056534))
                    Writer.WriteString(CStr(GetEighthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056517))
                    Writer.WriteString(CStr(OptionTextEdit14.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056565))
                    Writer.WriteString(CStr(OptionTextEdit15.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056572))
                    Writer.WriteString(CStr(OptionTextEdit16.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055352))
                    Writer.WriteString(CStr(OptionTextEdit17.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056593))
                    Writer.WriteString(CStr(OptionTextEdit18.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056587))
                    ' GetFourteenthTextEdit comes before GetThirteenthTextEdit, again in
                    ' descending order.
                    Writer.WriteString(CStr(GetFourteenthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056635))
                    Writer.WriteString(CStr(GetThirteenthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070042))
                    Writer.WriteString(CStr(OptionTextEdit19.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070032))
                    Writer.WriteString(CStr(OptionTextEdit20.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069834))
                    ' OptionTextEdit21 ends the run of twenty CStr text editors.
                    Writer.WriteString(CStr(OptionTextEdit21.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144517526))
                    ' _checkEdit41 stands alone between two runs of text editors.
                    Writer.WriteString(CStr(_checkEdit41.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067718))
                    ' OptionTextEdit22, OptionTextEdit23, NameTextEdit, NoteTextEdit and
                    ' UnitTextEdit are five more text editors read through CStr.
                    Writer.WriteString(CStr(OptionTextEdit22.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067724))
                    Writer.WriteString(CStr(OptionTextEdit23.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056149))
                    ' NameTextEdit is a different control from NameTextBox above, and each has its
                    ' own element.
                    Writer.WriteString(CStr(NameTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056133))
                    ' NoteTextEdit is likewise separate from NoteTextBox and is written under its
                    ' own element.
                    Writer.WriteString(CStr(NoteTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056184))
                    Writer.WriteString(CStr(UnitTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069542))
                    ' _spinEdit14 opens a run of forty-eight spin editors, all read through CStr.
                    ' Each element holds CStr's text for the number, or no text when EditValue is
                    ' Nothing.
                    Writer.WriteString(CStr(_spinEdit14.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069590))
                    Writer.WriteString(CStr(_spinEdit13.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069569))
                    Writer.WriteString(CStr(_spinEdit12.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069629))
                    ' OptionSpinEdit2 and OptionSpinEdit3 are interleaved with the
                    ' underscore-named spins, which count down from _spinEdit14. The order in the
                    ' file follows these blocks.
                    Writer.WriteString(CStr(OptionSpinEdit2.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069609))
                    Writer.WriteString(CStr(OptionSpinEdit3.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069659))
                    Writer.WriteString(CStr(_spinEdit9.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069685))
                    ' On a machine that uses a comma as decimal separator, a Decimal spin value of
                    ' 1.5 is stored as the text 1,5. Turning that text back into a number needs
                    ' the same culture.
                    Writer.WriteString(CStr(_spinEdit8.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069672))
                    Writer.WriteString(CStr(_spinEdit7.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069202))
                    Writer.WriteString(CStr(_spinEdit6.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069188))
                    Writer.WriteString(CStr(_spinEdit5.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069245))
                    Writer.WriteString(CStr(_spinEdit4.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069231))
                    Writer.WriteString(CStr(_spinEdit3.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069280))
                    ' _spinEdit2 ends the first counting-down stretch, just before
                    ' OptionSpinEdit4.
                    Writer.WriteString(CStr(_spinEdit2.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069259))
                    Writer.WriteString(CStr(OptionSpinEdit4.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069286))
                    ' GetSpin11 and GetSpin10 begin another counting-down stretch, broken once by
                    ' _spinEdit16.
                    Writer.WriteString(CStr(GetSpin11.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069330))
                    Writer.WriteString(CStr(GetSpin10.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069316))
                    Writer.WriteString(CStr(_spinEdit16.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069376))
                    Writer.WriteString(CStr(GetSpin9.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067925))
                    Writer.WriteString(CStr(GetSpin8.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067906))
                    Writer.WriteString(CStr(GetSpin7.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068085))
                    ' GetSpin6 is followed by OptionSpinEdit5 and then by GetSpin4 and GetSpin3.
                    Writer.WriteString(CStr(GetSpin6.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068067))
                    Writer.WriteString(CStr(OptionSpinEdit5.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069380))
                    Writer.WriteString(CStr(GetSpin4.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069355))
                    Writer.WriteString(CStr(GetSpin3.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069435))
                    ' QuantitySpinEdit sits between GetSpin3 and _spinEdit32.
                    Writer.WriteString(CStr(QuantitySpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068931))
                    ' _spinEdit32 starts a third counting-down stretch that runs to _spinEdit17,
                    ' with OptionSpinEdit6 to OptionSpinEdit9 interleaved.
                    Writer.WriteString(CStr(_spinEdit32.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068989))
                    Writer.WriteString(CStr(_spinEdit31.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068970))
                    Writer.WriteString(CStr(_spinEdit30.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068993))
                    Writer.WriteString(CStr(_spinEdit29.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069044))
                    Writer.WriteString(CStr(_spinEdit28.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069040))
                    Writer.WriteString(CStr(_spinEdit27.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069084))
                    Writer.WriteString(CStr(_spinEdit26.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069068))
                    Writer.WriteString(CStr(_spinEdit25.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069094))
                    Writer.WriteString(CStr(_spinEdit24.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069144))
                    ' OptionSpinEdit6 sits between _spinEdit24 and _spinEdit22.
                    Writer.WriteString(CStr(OptionSpinEdit6.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069123))
                    Writer.WriteString(CStr(_spinEdit22.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069181))
                    Writer.WriteString(CStr(OptionSpinEdit7.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069168))
                    Writer.WriteString(CStr(_spinEdit20.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068698))
                    Writer.WriteString(CStr(_spinEdit19.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068722))
                    Writer.WriteString(CStr(OptionSpinEdit8.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068713))
                    ' _spinEdit17 and OptionSpinEdit9 end the third stretch.
                    Writer.WriteString(CStr(_spinEdit17.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068558))
                    Writer.WriteString(CStr(OptionSpinEdit9.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1142061376))
                    ' _spinEdit67 stands apart from the counting-down stretches and comes just
                    ' before GetSpin2.
                    Writer.WriteString(CStr(_spinEdit67.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068751))
                    Writer.WriteString(CStr(GetSpin2.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068769))
                    ' WeightSpinEdit, StockSpinEdit, HeightSpinEdit and LengthSpinEdit end the
                    ' spin run. A Decimal value such as 12.500 keeps its three decimals in the
                    ' text.
                    Writer.WriteString(CStr(WeightSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068828))
                    Writer.WriteString(CStr(StockSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068860))
                    Writer.WriteString(CStr(HeightSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068869))
                    Writer.WriteString(CStr(LengthSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056176))
                    ' GetNineteenthTextEdit, GetEighteenthTextEdit and GetFirstSpinEdit form a
                    ' text, text, spin group that is followed by three colours and a check.
                    Writer.WriteString(CStr(GetNineteenthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056219))
                    Writer.WriteString(CStr(GetEighteenthTextEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056247))
                    Writer.WriteString(CStr(GetFirstSpinEdit.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056237))
                    ' GetFirstColorEdit, OptionColorEdit7 and GetSecondColorEdit are written in
                    ' that order, each through Color.Name.
                    Writer.WriteString(GetFirstColorEdit.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056284))
                    Writer.WriteString(OptionColorEdit7.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056307))
                    Writer.WriteString(GetSecondColorEdit.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056299))
                    ' GetFirstCheckEdit ends that group. The next six fields are lookups read
                    ' through the helper.
                    Writer.WriteString(CStr(GetFirstCheckEdit.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056729))
                    ' GetSecondLookUpEdit begins six lookups read through GetLookUpValueOrNull,
                    ' each passing False as the second argument.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetSecondLookUpEdit, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056765))
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetThirdLookUpEdit, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056782))
                    ' GetFifthLookUpEdit is written before GetFourthLookUpEdit.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetFifthLookUpEdit, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056790))
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetFourthLookUpEdit, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056802))
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetSixthLookUpEdit, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056858))
                    ' LookUpGetter30 is the last of the six helper-based lookups.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(LookUpGetter30, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056325))
                    ' GetTwentySecondTextEdit opens a run of fifty editors read by Text, with no
                    ' conversion step, so a value such as 007 stays 007.
                    Writer.WriteString(GetTwentySecondTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054488))
                    Writer.WriteString(_textEdit8.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056384))
                    ' TextBoxGetter34 and the TextBoxGetter fields after it are each read by Text,
                    ' not by EditValue.
                    Writer.WriteString(TextBoxGetter34.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055895))
                    Writer.WriteString(GetTwentyThirdTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055885))
                    ' TextBoxGetter26 down to TextBoxGetter2 step by four in their names and are
                    ' written in descending order.
                    Writer.WriteString(TextBoxGetter26.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055932))
                    Writer.WriteString(TextBoxGetter22.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055955))
                    Writer.WriteString(TextBoxGetter18.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055952))
                    Writer.WriteString(TextBoxGetter14.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055973))
                    Writer.WriteString(TextBoxGetter10.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056019))
                    Writer.WriteString(TextBoxGetter6.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056016))
                    Writer.WriteString(TextBoxGetter2.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056037))
                    ' TextBoxGetter104 follows TextBoxGetter2 and breaks the descending sequence.
                    Writer.WriteString(TextBoxGetter104.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054372))
                    ' GetText13 and GetText12 are read by Text, unlike GetText16 and its
                    ' neighbours further down, which go through CStr of EditValue.
                    Writer.WriteString(GetText13.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070074))
                    Writer.WriteString(GetText12.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070209))
                    Writer.WriteString(_textEdit10.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069843))
                    Writer.WriteString(_textEdit13.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067968))
                    ' GetText10 down to GetText6 are written in descending order.
                    Writer.WriteString(GetText10.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067992))
                    Writer.WriteString(GetText9.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068026))
                    Writer.WriteString(GetText8.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068051))
                    Writer.WriteString(GetText7.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055468))
                    Writer.WriteString(GetText6.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055541))
                    Writer.WriteString(_textEdit3.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055569))
                    ' CodeTextEdit and DescriptionTextEdit sit between _textEdit3 and the
                    ' TextBoxGetter run that counts down from 98.
                    Writer.WriteString(CodeTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055602))
                    Writer.WriteString(DescriptionTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056081))
                    ' TextBoxGetter98 down to TextBoxGetter44 step by six in their names and are
                    ' written in that descending order.
                    Writer.WriteString(TextBoxGetter98.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056118))
                    Writer.WriteString(TextBoxGetter92.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143056107))
                    Writer.WriteString(TextBoxGetter86.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055620))
                    Writer.WriteString(TextBoxGetter80.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055655))
                    Writer.WriteString(TextBoxGetter74.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055705))
                    Writer.WriteString(TextBoxGetter68.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055741))
                    Writer.WriteString(TextBoxGetter62.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055768))
                    Writer.WriteString(TextBoxGetter56.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055756))
                    Writer.WriteString(TextBoxGetter50.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055788))
                    Writer.WriteString(TextBoxGetter44.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055861))
                    ' TextBoxGetter116 and TextBoxGetter110 come next, then _textEdit45, then
                    ' TextBoxGetter122 and TextBoxGetter128 in ascending order.
                    Writer.WriteString(TextBoxGetter116.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055381))
                    Writer.WriteString(TextBoxGetter110.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068584))
                    Writer.WriteString(_textEdit45.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055409))
                    Writer.WriteString(TextBoxGetter122.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055396))
                    Writer.WriteString(TextBoxGetter128.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055456))
                    ' _textEdit1, _textEdit2, _textEdit7 and _textEdit9 are read by Text in that
                    ' order.
                    Writer.WriteString(_textEdit1.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055474))
                    Writer.WriteString(_textEdit2.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054456))
                    Writer.WriteString(_textEdit7.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054512))
                    Writer.WriteString(_textEdit9.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068949))
                    ' GetText11 sits between _textEdit9 and _textEdit70, apart from the other
                    ' GetText fields.
                    Writer.WriteString(GetText11.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068122))
                    Writer.WriteString(_textEdit70.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068148))
                    Writer.WriteString(_textEdit16.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055127))
                    ' SizeTextEdit, ColorTextEdit and ModelTextEdit are text editors.
                    ' ColorTextEdit in particular is written as typed text, not through
                    ' Color.Name.
                    Writer.WriteString(SizeTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055157))
                    Writer.WriteString(ColorTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055148))
                    Writer.WriteString(ModelTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055223))
                    ' _textEdit4 ends the run of fifty editors read by Text.
                    Writer.WriteString(_textEdit4.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010648))
                    ' OptionLookUpEdit5 goes through GetLookUpValueOrNull with the False flag,
                    ' like the other helper-based lookups.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(OptionLookUpEdit5, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010620))
                    ' OptionTextEdit24 is read through CStr of EditValue, whereas the fifty
                    ' editors before it were read by Text.
                    Writer.WriteString(CStr(OptionTextEdit24.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010628))
                    Writer.WriteString(CStr(_checkEdit1.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055252))
                    ' Text17 is read by Text. Text1 and the other Text-named editors further down
                    ' are read through CStr of EditValue instead.
                    Writer.WriteString(Text17.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055242))
                    Writer.WriteString(CStr(_checkEdit2.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055269))
                    ' OptionColorEdit8 and OptionColorEdit9 form a pair of colours rather than the
                    ' usual three.
                    Writer.WriteString(OptionColorEdit8.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055326))
                    Writer.WriteString(OptionColorEdit9.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143055338))
                    ' _textEdit5 and _textEdit6 are read by Text, with no conversion.
                    Writer.WriteString(_textEdit5.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054427))
                    Writer.WriteString(_textEdit6.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143054514))
                    ' _checkEdit3 and GetCheckEdit57 start a stretch in which check boxes surround
                    ' a single lookup.
                    Writer.WriteString(CStr(_checkEdit3.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068278))
                    Writer.WriteString(CStr(GetCheckEdit57.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070644))
                    ' _lookUpEdit3 is read through the helper, unlike _lookUpEdit4, _lookUpEdit9
                    ' and FontLookUp, which are written from their raw EditValue.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(_lookUpEdit3, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070575))
                    Writer.WriteString(CStr(_checkEdit5.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068256))
                    Writer.WriteString(CStr(GetCheckEdit56.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070599))
                    ' _checkEdit6 ends the stretch of check boxes around _lookUpEdit3.
                    Writer.WriteString(CStr(_checkEdit6.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070671))
                    ' OptionTextEdit25, OptionTextEdit26, _textEdit48 and _textEdit46 are read
                    ' through CStr of EditValue.
                    Writer.WriteString(CStr(OptionTextEdit25.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070716))
                    Writer.WriteString(CStr(OptionTextEdit26.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068616))
                    Writer.WriteString(CStr(_textEdit48.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068657))
                    Writer.WriteString(CStr(_textEdit46.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070226))
                    ' _textEdit14 is read by Text and sits between the CStr text editors and the
                    ' two spins.
                    Writer.WriteString(_textEdit14.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068185))
                    ' _spinEdit54 and OptionSpinEdit10 are read through CStr.
                    Writer.WriteString(CStr(_spinEdit54.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068222))
                    Writer.WriteString(CStr(OptionSpinEdit10.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067703))
                    ' TooltipTextBox and HintTextBox are read through Convert.ToString, so an
                    ' EditValue of a type that CStr cannot convert is written through its own
                    ' ToString instead of raising an exception.
                    Writer.WriteString(Convert.ToString(TooltipTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067694))
                    Writer.WriteString(Convert.ToString(HintTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070286))
                    ' OptionTextEdit27, OptionTextEdit28 and OptionSpinEdit11 bring back the text,
                    ' text, spin, three colours, check shape.
                    Writer.WriteString(CStr(OptionTextEdit27.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070311))
                    Writer.WriteString(CStr(OptionTextEdit28.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070361))
                    Writer.WriteString(CStr(OptionSpinEdit11.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070397))
                    Writer.WriteString(OptionColorEdit10.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070380))
                    Writer.WriteString(OptionColorEdit11.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070403))
                    Writer.WriteString(OptionColorEdit12.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070459))
                    ' _checkEdit9 closes that group. A lookup and a text editor follow it before
                    ' the next check boxes.
                    Writer.WriteString(CStr(_checkEdit9.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069956))
                    ' _lookUpEdit5 is read through the helper with the False flag.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(_lookUpEdit5, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069973))
                    ' _textEdit11 is read by Text.
                    Writer.WriteString(_textEdit11.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070260))
                    ' _checkEdit7 and _checkEdit8 are two Boolean fields side by side.
                    Writer.WriteString(CStr(_checkEdit7.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070249))
                    Writer.WriteString(CStr(_checkEdit8.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069776))
                    ' OptionTextEdit29 and OptionTextEdit30 are read through Convert.ToString,
                    ' while OptionTextEdit31 and OptionTextEdit32 below go through CStr. For a
                    ' plain String value, both routes give the same text.
                    Writer.WriteString(Convert.ToString(OptionTextEdit29.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069797))
                    Writer.WriteString(Convert.ToString(OptionTextEdit30.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069991))
                    ' _checkEdit10 separates the Convert.ToString pair from the CStr pair.
                    Writer.WriteString(CStr(_checkEdit10.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070108))
                    Writer.WriteString(CStr(OptionTextEdit31.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070131))
                    Writer.WriteString(CStr(OptionTextEdit32.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070123))
                    ' OptionSpinEdit12 fills the spin position before three more colours and a
                    ' check.
                    Writer.WriteString(CStr(OptionSpinEdit12.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070157))
                    Writer.WriteString(OptionColorEdit13.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143070202))
                    Writer.WriteString(OptionColorEdit14.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069719))
                    Writer.WriteString(OptionColorEdit15.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069709))
                    ' _checkEdit11 closes that group. _lookUpEdit6 follows it, as _lookUpEdit5
                    ' followed _checkEdit9.
                    Writer.WriteString(CStr(_checkEdit11.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069783))
                    ' _lookUpEdit6 uses the helper with the False flag.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(_lookUpEdit6, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069757))
                    ' _textEdit12 and _textEdit17 are read by Text.
                    Writer.WriteString(_textEdit12.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066260))
                    Writer.WriteString(_textEdit17.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069910))
                    ' OptionTextEdit33, OptionTextEdit34 and OptionSpinEdit13 open one more text,
                    ' text, spin, three colours, check group.
                    Writer.WriteString(CStr(OptionTextEdit33.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069889))
                    Writer.WriteString(CStr(OptionTextEdit34.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069949))
                    Writer.WriteString(CStr(OptionSpinEdit13.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069931))
                    Writer.WriteString(OptionColorEdit16.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069442))
                    Writer.WriteString(OptionColorEdit17.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069497))
                    Writer.WriteString(OptionColorEdit18.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069521))
                    ' _checkEdit13 closes that group, and _lookUpEdit8 follows it in the same way
                    ' as the earlier helper lookups followed their groups.
                    Writer.WriteString(CStr(_checkEdit13.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143069507))
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(_lookUpEdit8, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068401))
                    ' GetCheckEdit66 begins nine check boxes in a row.
                    Writer.WriteString(CStr(GetCheckEdit66.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068904))
                    Writer.WriteString(CStr(_checkEdit14.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068445))
                    ' _checkEdit35 comes before _checkEdit33 and _checkEdit34. Element order
                    ' follows these blocks, not the suffixes.
                    Writer.WriteString(CStr(_checkEdit35.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068427))
                    Writer.WriteString(CStr(_checkEdit33.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068449))
                    Writer.WriteString(CStr(_checkEdit34.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068509))
                    ' _checkEdit40 down to _checkEdit37 are written in descending order.
                    Writer.WriteString(CStr(_checkEdit40.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068489))
                    Writer.WriteString(CStr(_checkEdit39.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068518))
                    Writer.WriteString(CStr(_checkEdit38.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068562))
                    Writer.WriteString(CStr(_checkEdit37.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068259))
                    ' _spinEdit61, OptionSpinEdit14, GetSpin12 and GetSpin13 are four spins read
                    ' through CStr.
                    Writer.WriteString(CStr(_spinEdit61.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068318))
                    Writer.WriteString(CStr(OptionSpinEdit14.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068341))
                    Writer.WriteString(CStr(GetSpin12.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068333))
                    Writer.WriteString(CStr(GetSpin13.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143068359))
                    ' _textEdit15 is read by Text and sits between the spins and GetCheckEdit65.
                    Writer.WriteString(_textEdit15.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143058869))
                    Writer.WriteString(CStr(GetCheckEdit65.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067977))
                    ' _spinEdit71 is a single spin before the next text, text, spin group.
                    Writer.WriteString(CStr(_spinEdit71.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302082))
                    ' OptionTextEdit35, OptionTextEdit36 and WidthSpinner start a text, text,
                    ' spin, three colours, check group.
                    Writer.WriteString(CStr(OptionTextEdit35.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302130))
                    Writer.WriteString(CStr(OptionTextEdit36.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302115))
                    Writer.WriteString(CStr(WidthSpinner.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302174))
                    ' PrimaryColorPicker, AccentColorPicker and OptionColorEdit19 are read through
                    ' Color.Name, so a picker set to Color.Navy writes Navy.
                    Writer.WriteString(PrimaryColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302154))
                    Writer.WriteString(AccentColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302182))
                    Writer.WriteString(OptionColorEdit19.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302227))
                    ' EnableCheckBox closes that group.
                    Writer.WriteString(CStr(EnableCheckBox.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302210))
                    ' PortTextBox is read through CStr, so an Integer EditValue of 8080 becomes
                    ' 8080, and a String is written as typed.
                    Writer.WriteString(CStr(PortTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302269))
                    ' UrlTextBox is written through CStr. A query such as a=1&b=2 appears in the
                    ' file as a=1&amp;b=2, and an XML reader returns the original characters.
                    Writer.WriteString(CStr(UrlTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302249))
                    ' OptionSpinEdit15 comes before the header, border and footer colours.
                    Writer.WriteString(CStr(OptionSpinEdit15.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302279))
                    ' HeaderColorPicker, BorderColorPicker and FooterColorPicker are written in
                    ' that order.
                    Writer.WriteString(HeaderColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302334))
                    Writer.WriteString(BorderColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301845))
                    Writer.WriteString(FooterColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301837))
                    ' ShowBorderCheckBox ends the header, border and footer colour group.
                    Writer.WriteString(CStr(ShowBorderCheckBox.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301887))
                    ' ValueTextBox and LabelTextBox are read through CStr of EditValue.
                    Writer.WriteString(CStr(ValueTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301867))
                    Writer.WriteString(CStr(LabelTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301896))
                    ' ShadowOffsetSpinner is read through CStr, so a negative Integer offset such
                    ' as -3 is written with its sign.
                    Writer.WriteString(CStr(ShadowOffsetSpinner.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301951))
                    ' ShadowColorPicker, OutlineColorPicker and GlowColorPicker follow in that
                    ' order, then ShowShadowCheckBox.
                    Writer.WriteString(ShadowColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301975))
                    Writer.WriteString(OutlineColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301967))
                    Writer.WriteString(GlowColorPicker.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144301992))
                    Writer.WriteString(CStr(ShowShadowCheckBox.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067668))
                    ' TimeoutTextBox is read by Text and written under its own element, separate
                    ' from TimeoutSpinEdit's element.
                    Writer.WriteString(TimeoutTextBox.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302035))
                    ' TitleTextBox is read through CStr, while TitleTextBox2 near the top used
                    ' Convert.ToString. Both give an element with no text when EditValue is
                    ' Nothing.
                    Writer.WriteString(CStr(TitleTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302020))
                    Writer.WriteString(CStr(SubtitleTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144302078))
                    ' UseSslCheckBox comes right before the run of Color-named editors.
                    Writer.WriteString(CStr(UseSslCheckBox.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067752))
                    ' Color18 to Color15 come first, then Color3, Color14, OptionColorEdit20 and
                    ' Color12. The file keeps this block order rather than the numbering.
                    Writer.WriteString(Color18.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067801))
                    Writer.WriteString(Color17.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067828))
                    Writer.WriteString(Color16.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067857))
                    Writer.WriteString(Color15.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067896))
                    ' Color3 sits between Color15 and Color14.
                    Writer.WriteString(Color3.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067414))
                    Writer.WriteString(Color14.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067403))
                    ' OptionColorEdit20 sits between Color14 and Color12 and is read through
                    ' Color.Name like them.
                    Writer.WriteString(OptionColorEdit20.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067437))
                    Writer.WriteString(Color12.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067457))
                    Writer.WriteString(Color11.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067495))
                    Writer.WriteString(Color10.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067527))
                    ' Color2 sits between Color10 and Color9.
                    Writer.WriteString(Color2.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067558))
                    Writer.WriteString(Color9.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067612))
                    Writer.WriteString(Color8.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067645))
                    Writer.WriteString(Color7.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067160))
                    Writer.WriteString(Color6.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067189))
                    Writer.WriteString(Color5.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067180))
                    ' Color1 and then Color4 end this run of colours.
                    Writer.WriteString(Color1.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067210))
                    Writer.WriteString(Color4.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067247))
                    ' Spin6, OptionSpinEdit16, Spin4, Spin3, Spin1 and Spin2 are read through CStr
                    ' in that order.
                    Writer.WriteString(CStr(Spin6.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067271))
                    Writer.WriteString(CStr(OptionSpinEdit16.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067321))
                    Writer.WriteString(CStr(Spin4.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067357))
                    Writer.WriteString(CStr(Spin3.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067379))
                    Writer.WriteString(CStr(Spin1.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066904))
                    Writer.WriteString(CStr(Spin2.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066892))
                    ' MaxLengthTextBox is read by Text, so 0050 stays 0050. An Integer EditValue
                    ' of the same number read through CStr would give 50.
                    Writer.WriteString(MaxLengthTextBox.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066927))
                    ' This writes the combo box's displayed text, not an underlying value.
                    Writer.WriteString(ThemeComboBox.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066952))
                    ' MinValueTextBox is read through CStr of EditValue, unlike MaxLengthTextBox,
                    ' so the same digits can be formatted differently in the two elements.
                    Writer.WriteString(CStr(MinValueTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066981))
                    ' LocaleTextBox's value is only written as stored. The writer does not use it
                    ' for formatting, and the other numbers are still formatted with the machine's
                    ' current culture.
                    Writer.WriteString(CStr(LocaleTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067037))
                    Writer.WriteString(CStr(OptionTextEdit37.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067024))
                    ' RetryDelayTextBox and RetryCountSpinner are separate from RetrySpinEdit near
                    ' the top, and each has its own element.
                    Writer.WriteString(CStr(RetryDelayTextBox.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067067))
                    Writer.WriteString(CStr(RetryCountSpinner.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067092))
                    ' Text9, Text8, Text15, Text14, Text13 and Text12 are read through CStr of
                    ' EditValue, in that order.
                    Writer.WriteString(CStr(Text9.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067082))
                    Writer.WriteString(CStr(Text8.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143067112))
                    Writer.WriteString(CStr(Text15.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066655))
                    Writer.WriteString(CStr(Text14.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066673))
                    Writer.WriteString(CStr(Text13.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066711))
                    Writer.WriteString(CStr(Text12.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066698))
                    ' _textEdit20 and _textEdit21 are interleaved with Text10.
                    Writer.WriteString(CStr(_textEdit20.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066733))
                    Writer.WriteString(CStr(Text10.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066753))
                    Writer.WriteString(CStr(_textEdit21.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066785))
                    ' GetText16, GetText15 and GetText14 go through CStr of EditValue, whereas
                    ' GetText13 and the other GetText fields in the middle of the file were read
                    ' by Text.
                    Writer.WriteString(CStr(GetText16.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066818))
                    Writer.WriteString(CStr(GetText15.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066856))
                    Writer.WriteString(CStr(GetText14.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066374))
                    ' Text6 and Text5 are followed by _textEdit22 to _textEdit24, then by Text1
                    ' and Text16.
                    Writer.WriteString(CStr(Text6.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066420))
                    Writer.WriteString(CStr(Text5.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066410))
                    Writer.WriteString(CStr(_textEdit22.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066440))
                    Writer.WriteString(CStr(_textEdit23.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066494))
                    Writer.WriteString(CStr(_textEdit24.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066476))
                    ' Text1 comes after _textEdit24 and before Text16.
                    Writer.WriteString(CStr(Text1.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066498))
                    Writer.WriteString(CStr(Text16.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066559))
                    ' Combo1 writes its EditValue through CStr, while ThemeComboBox above writes
                    ' its displayed Text.
                    Writer.WriteString(CStr(Combo1.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066538))
                    ' Spin7 and Check1, then Spin8 and three more check boxes: spins and check
                    ' boxes alternate here.
                    Writer.WriteString(CStr(Spin7.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066588))
                    Writer.WriteString(CStr(Check1.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066617))
                    Writer.WriteString(CStr(Spin8.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066608))
                    ' Check3, Check2 and Check4 are written in that order.
                    Writer.WriteString(CStr(Check3.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066140))
                    Writer.WriteString(CStr(Check2.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066124))
                    Writer.WriteString(CStr(Check4.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143058894))
                    ' Lookup1 goes through GetLookUpValueOrNull, while Lookup2 on the next block
                    ' writes its raw EditValue through CStr. The two elements can therefore hold
                    ' different kinds of text.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(Lookup1, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066147))
                    Writer.WriteString(CStr(Lookup2.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066184))
                    ' Spin9 comes just before the last text, text, spin, three colours, check
                    ' group.
                    Writer.WriteString(CStr(Spin9.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010998))
                    ' OptionTextEdit43, GetText1 and OptionSpinEdit17 start that last group.
                    Writer.WriteString(CStr(OptionTextEdit43.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010984))
                    Writer.WriteString(CStr(GetText1.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010515))
                    Writer.WriteString(CStr(OptionSpinEdit17.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010512))
                    ' GetColor1, GetColor3 and GetColor2 are written in that order.
                    Writer.WriteString(GetColor1.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010534))
                    Writer.WriteString(GetColor3.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010580))
                    Writer.WriteString(GetColor2.Color.Name)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1144010571))
                    ' GetCheck1 closes the last group.
                    Writer.WriteString(CStr(GetCheck1.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066250))
                    ' GetText17 is read through CStr of EditValue.
                    Writer.WriteString(CStr(GetText17.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1142981159))
                    ' GetLookUp3, RegionLookUp and GetLookUp2 go through GetLookUpValueOrNull with
                    ' the False flag.
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetLookUp3, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1142981205))
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(RegionLookUp, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1142981192))
                    Writer.WriteString(AppHelper.GetLookUpValueOrNull(GetLookUp2, False))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066300))
                    ' ActiveCheckEdit is the last check box written in the export.
                    Writer.WriteString(CStr(ActiveCheckEdit.Checked))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066335))
                    ' CommentTextEdit is read by Text, so line breaks are written as they are. An
                    ' XML reader turns a CR LF pair into a single LF when the file is read back.
                    Writer.WriteString(CommentTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066359))
                    ' _lookUpEdit9 writes its raw EditValue through CStr, like FontLookUp and
                    ' _lookUpEdit4.
                    Writer.WriteString(CStr(_lookUpEdit9.EditValue))
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143066349))
                    ' LocationTextEdit, _textEdit18, BatchTextEdit and TagTextEdit are read by
                    ' Text.
                    Writer.WriteString(LocationTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143065883))
                    Writer.WriteString(_textEdit18.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143065907))
                    Writer.WriteString(BatchTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                Try
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143065899))
                    Writer.WriteString(TagTextEdit.Text)
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' This is the last field. Any new field must be added before the root end below so
                ' that it stays inside the root element.
                Try
                    ' ProviderTextEdit goes through CStr of EditValue, so a Nothing value gives an
                    ' element with no text, as elsewhere in the export.
                    Writer.WriteStartElement(CallerVerifier.GetString2(-1143065922))
                    Writer.WriteString(CStr(ProviderTextEdit.EditValue))
                    ' When this end call succeeds, the writer is back at root depth, so the root's
                    ' WriteEndElement just below closes the root itself.
                    Writer.WriteEndElement()
                Catch ex As Exception

                End Try

                ' This closes the root element opened before the first field. It must stay matched
                ' to that start call.
                Writer.WriteEndElement()

                ' WriteEndDocument closes any element that is still open and ends the document.
                Writer.WriteEndDocument()
                ' Close flushes buffered output and releases the file. Until this call, the file
                ' on disk may be incomplete and stays open to this writer.
                Writer.Close()
            End If


        Catch ex As Exception
            ' Only the exception message is shown, under a caption translated through
            ' TranslationModule. This handler is reached for failures before the first field or
            ' after the last one, never for a single field.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


#End Region

End Class
