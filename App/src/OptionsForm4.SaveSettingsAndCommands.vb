' Exports this options form's editor values to an XML file the user picks, and wires the form's
' bar items, load, browse, style-editor and key events. SaveSettingsToXml asks for a path seeded
' from a value stored under DataAccess.SettingsKey. It writes one root element with one child per
' editor, each in its own Try, so a failing editor drops only its own element. Three detail
' handlers each pass one fixed group of eight editors to a new StyleEditorForm owned by this form.
' All three check the same lookup key first, so while FormLauncher.ActivateOwnedForm reports a
' match, no group can open a new style editor.
Imports System.Xml

Partial Public NotInheritable Class OptionsForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the file in one forward pass of an XmlTextWriter: declaration, root, flat children in
    ''' fixed order, then close. Element names come from CallerVerifier.GetString2 with constant
    ''' arguments, so the file's layout depends only on this order and those constants.
    ''' </summary>
    Private Sub SaveSettingsToXml()
        Try
            ' The stored value is read with String.Empty as its default and converted by CStr, so
            ' a missing value seeds the dialog with an empty start.
            Dim filename As String = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144010948), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172676), String.Empty)))
            ' An empty result ends the method without creating or touching any file.
            If (filename.Length > 0) Then
                ' The writer creates or overwrites the chosen file. If that fails, for example on
                ' an unwritable path, the exception goes to the outer Catch and the user sees the
                ' error box.
                Dim xmlwrite As XmlTextWriter = New XmlTextWriter(filename, System.Text.Encoding.UTF8)
                ' Passing True writes standalone="yes" into the XML declaration.
                xmlwrite.WriteStartDocument(True)
                ' Indented formatting with Indentation 2 puts each child element on its own line,
                ' two spaces in under the root.
                xmlwrite.Formatting = Formatting.Indented
                xmlwrite.Indentation = 2

                ' Root element that every setting below is nested in; it is closed after the last
                ' setting.
                xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143554689))
                '//Settings
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143059553))
                    ' Convert.ToString gives an empty string for a Nothing EditValue, so the
                    ' element is still closed.
                    xmlwrite.WriteString(Convert.ToString(TextEdit6.EditValue))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                ' Each setting uses the same three-call pattern inside its own Try. An exception
                ' while reading an editor or writing is swallowed, and export carries on with the
                ' next setting.
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143059602))
                    xmlwrite.WriteString(Convert.ToString(TextEdit5.EditValue))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143059529))
                    xmlwrite.WriteString(Convert.ToString(TextEdit2.EditValue))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143059581))
                    xmlwrite.WriteString(Convert.ToString(TextEdit.EditValue))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986413))
                    xmlwrite.WriteString(Convert.ToString(TextEdit4.EditValue))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986457))
                    xmlwrite.WriteString(Convert.ToString(TextEdit3.EditValue))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986532))
                    ' Lookup editors are read through AppHelper.GetLookUpValueOrNull rather than
                    ' EditValue, so what is stored is whatever that helper returns for the current
                    ' selection.
                    xmlwrite.WriteString(AppHelper.GetLookUpValueOrNull(LookUpEdit, False))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144216835))
                    ' The search lookup is stored by the text AppHelper.GetSearchLookUpText
                    ' returns, not by its key value.
                    xmlwrite.WriteString(AppHelper.GetSearchLookUpText(SearchLookUpEdit))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144396810))
                    xmlwrite.WriteString(AppHelper.GetLookUpValueOrNull(FourthLookUp, False))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986421))
                    xmlwrite.WriteString(AppHelper.GetLookUpValueOrNull(ThirdLookUp, False))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057280))
                    ' Unlike the first six text editors, EditValue is passed straight to
                    ' WriteString, so Visual Basic's implicit Object-to-String conversion produces
                    ' the text. XmlTextWriter writes an empty text node for Nothing.
                    xmlwrite.WriteString(TextEdit8.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057264))
                    xmlwrite.WriteString(TextEdit7.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057305))
                    ' A spin editor's numeric EditValue reaches the file through the same implicit
                    ' conversion, for example a value of 12 becomes "12".
                    xmlwrite.WriteString(SpinEdit.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                ' Colors are stored as Color.Name. That is the name of a known color, for example
                ' "Red", and eight lowercase hex digits of ARGB otherwise, so Color.FromArgb(255,
                ' 51, 102, 153) is written as "ff336699".
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057320))
                    xmlwrite.WriteString(ColorEdit.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057292))
                    xmlwrite.WriteString(ColorEdit3.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057364))
                    xmlwrite.WriteString(ColorEdit2.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057353))
                    ' A Boolean converts to "True" or "False" here.
                    xmlwrite.WriteString(CheckEdit.Checked)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143056802))
                    xmlwrite.WriteString(AppHelper.GetLookUpValueOrNull(LookUpEdit2, False))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                ' Settings from here to the SecondLookUp element follow the same order in which
                ' OpenSecondDetailForm passes these eight editors to StyleEditorForm. The
                ' TextEdit8 group above and the SecondTextBox group below mirror their own detail
                ' handlers in the same way.
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986473))
                    xmlwrite.WriteString(FourthTextBox.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986011))
                    xmlwrite.WriteString(ThirdTextBox.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1143057699))
                    xmlwrite.WriteString(SecondSpinner.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986020))
                    xmlwrite.WriteString(FourthColorPicker.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986038))
                    xmlwrite.WriteString(SixthColorPicker.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986074))
                    xmlwrite.WriteString(FifthColorPicker.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986097))
                    xmlwrite.WriteString(SecondCheckBox.Checked)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986082))
                    xmlwrite.WriteString(AppHelper.GetLookUpValueOrNull(SecondLookUp, False))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                ' This group of six editors has no style-editor handler in this file.
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144261475))
                    xmlwrite.WriteString(TextEdit10.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144261531))
                    xmlwrite.WriteString(TextEdit9.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144261556))
                    xmlwrite.WriteString(SpinEdit2.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144261571))
                    xmlwrite.WriteString(ColorEdit4.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144261547))
                    xmlwrite.WriteString(TextEdit11.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1144261627))
                    xmlwrite.WriteString(CheckEdit2.Checked)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986140))
                    xmlwrite.WriteString(SecondTextBox.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986164))
                    xmlwrite.WriteString(FirstTextBox.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986197))
                    xmlwrite.WriteString(FirstSpinner.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986192))
                    xmlwrite.WriteString(FirstColorPicker.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142986212))
                    xmlwrite.WriteString(ThirdColorPicker.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985736))
                    xmlwrite.WriteString(SecondColorPicker.Color.Name)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985765))
                    xmlwrite.WriteString(FirstCheckBox.Checked)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985812))
                    xmlwrite.WriteString(AppHelper.GetLookUpValueOrNull(FirstLookUp, False))
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985844))
                    xmlwrite.WriteString(SpinEdit4.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985878))
                    xmlwrite.WriteString(SpinEdit3.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                ' These path editors are read by Text, the same property the browse handlers below
                ' assign.
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985860))
                    xmlwrite.WriteString(TextEdit13.Text)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985895))
                    xmlwrite.WriteString(TextEdit12.Text)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985950))
                    xmlwrite.WriteString(CheckEdit4.Checked)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985976))
                    xmlwrite.WriteString(CheckEdit3.Checked)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985966))
                    xmlwrite.WriteString(ThirdSpinner.EditValue)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985523))
                    xmlwrite.WriteString(ThirdCheckBox.Checked)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                Try
                    xmlwrite.WriteStartElement(CallerVerifier.GetString2(-1142985500))
                    xmlwrite.WriteString(FifthTextBox.Text)
                    xmlwrite.WriteEndElement()
                Catch
                End Try
                ' Closes the root element. WriteEndDocument then ends the document and Close
                ' flushes the output and releases the file.
                xmlwrite.WriteEndElement()
                xmlwrite.WriteEndDocument()
                xmlwrite.Close()
                ' Reached only when no exception left the steps above.
                GridHelper.ShowWarningNotice(String.Empty)
            End If
        Catch ex As Exception
            ' The message joins a fixed prefix with the exception's Message, and the caption goes
            ' through TranslationModule.Translate.
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142048658) + ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Export menu handler. Any exception that escapes SaveSettingsToXml is ignored here, so a
    ''' failure shows at most the error box raised inside that method.
    ''' </summary>
    Private Sub OnExportItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            SaveSettingsToXml()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnCloseItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Save item delegates entirely to LoadSettings with False.
    ''' </summary>
    Private Sub OnSaveItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        LoadSettings(False)
    End Sub

    ''' <summary>
    ''' The Exit item delegates entirely to InitializeControlTags.
    ''' </summary>
    Private Sub OnExitItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        InitializeControlTags()
    End Sub

    ''' <summary>
    ''' Prepares the search lookup's grid and opens it. Columns are generated first so that
    ''' Columns(0) exists to hide. The hidden column is left out of the best fit, and
    ''' BestFitResizePopup lets the popup resize to the fitted columns before ShowPopup. If the data
    ''' source yields no columns, Columns(0) throws. The message then shows in a timed alert whose
    ''' 10000 ms duration is ten seconds.
    ''' </summary>
    Private Sub OnFormLoad2(sender As Object, e As EventArgs)
        Try
            SearchLookUpEdit.Properties.PopulateViewColumns()
            SearchLookUpEdit.Properties.View.Columns(0).Visible = False
            SearchLookUpEdit.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SearchLookUpEdit.Properties.View.BestFitColumns()
            SearchLookUpEdit.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144261161) + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the style editor for the TextEdit8 group, unless ActivateOwnedForm reports a match for
    ''' the shared key.
    ''' </summary>
    Private Sub OpenFirstDetailForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144288287)) Then
                ' The editor controls themselves are passed, in the order text, text, spin, three
                ' colors, check, lookup. The other two detail handlers keep that same order.
                Dim fC = New StyleEditorForm(TextEdit8, TextEdit7, SpinEdit, ColorEdit, ColorEdit3, ColorEdit2, CheckEdit, LookUpEdit2)
                ' Making the new window an owned form keeps it above this form and closes it when
                ' this form closes.
                Me.AddOwnedForm(fC)
                fC.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the existing-file browser with the current text as its starting value, and stores
    ''' whatever the helper returns back into TextEdit13.
    ''' </summary>
    Private Sub TrimFirstTextBox(sender As Object, e As EventArgs)
        TextEdit13.Text = AppHelper.BrowseForExistingFile(TextEdit13.Text, False, String.Empty)
    End Sub

    ''' <summary>
    ''' Same browse-and-replace step for TextEdit12.
    ''' </summary>
    Private Sub TrimSecondTextBox(sender As Object, e As EventArgs)
        TextEdit12.Text = AppHelper.BrowseForExistingFile(TextEdit12.Text, False, String.Empty)
    End Sub

    ''' <summary>
    ''' Same browse-and-replace step for FifthTextBox, whose Text is also what the export writes.
    ''' </summary>
    Private Sub TrimThirdTextBox(sender As Object, e As EventArgs)
        FifthTextBox.Text = AppHelper.BrowseForExistingFile(FifthTextBox.Text, False, String.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern as OpenFirstDetailForm with the FourthTextBox group, and the same key, so any
    ''' open style editor blocks this one too. Errors while opening are swallowed.
    ''' </summary>
    Private Sub OpenSecondDetailForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144288287)) Then
                Dim fC = New StyleEditorForm(FourthTextBox, ThirdTextBox, SecondSpinner, FourthColorPicker, SixthColorPicker, FifthColorPicker, SecondCheckBox, SecondLookUp)
                Me.AddOwnedForm(fC)
                fC.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again for the SecondTextBox group. Errors are swallowed, so a failed
    ''' construction simply shows nothing.
    ''' </summary>
    Private Sub OpenThirdDetailForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144288287)) Then
                Dim fC = New StyleEditorForm(SecondTextBox, FirstTextBox, FirstSpinner, FirstColorPicker, ThirdColorPicker, SecondColorPicker, FirstCheckBox, FirstLookUp)
                Me.AddOwnedForm(fC)
                fC.Show()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A form-level KeyDown handler receives keys typed into child editors only when the form's
    ''' KeyPreview is enabled.
    ''' </summary>
    Private Sub OnKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            ' CStr(217) appends the text "217" to the translated message. The caption reuses the
            ' translated title from the export error box.
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(217), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
