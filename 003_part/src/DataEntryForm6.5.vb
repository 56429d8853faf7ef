Imports DevExpress.XtraEditors
Imports System.Xml

Partial Public NotInheritable Class DataEntryForm6
    Inherits XtraForm

    ''' <summary>
    ''' Writes the form's current settings to an XML file the user picks. The file holds one root
    ''' element with one child element per control, in the order below, and every value is stored as
    ''' element text with no attributes. Each child is written in its own Try, so a setting that
    ''' cannot be read or converted is dropped and the rest are still written. Any failure outside
    ''' those blocks, such as the file not being creatable, goes to the outer Catch and is shown to
    ''' the user.
    ''' </summary>
    Private Sub SaveSettingsToXml()
        Try
            ' The dialog title comes from CallerVerifier.GetString2 and the dialog is given
            ' _pendingText as its second argument.
            Dim fileName As String = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144010948), _pendingText)

            ' A zero-length path means no file was chosen, so nothing is written and no message is
            ' shown.
            If fileName.Length() > 0 Then

                ' This constructor creates the file and replaces any existing file at the same
                ' path. Encoding.UTF8 emits a byte order mark at the start of the file.
                Dim writer As New XmlTextWriter(fileName, System.Text.Encoding.UTF8)

                ' Writes the XML declaration with standalone set to yes. It has to come before the
                ' root element, because a declaration is only valid as the first item of a
                ' document.
                writer.WriteStartDocument(True)
                ' Formatting and Indentation only affect output written after they are set, so
                ' they must stay ahead of the first WriteStartElement. With an indentation of 2,
                ' each child of the root starts on its own line, two spaces in.
                writer.Formatting = Formatting.Indented
                writer.Indentation = 2

                ' This is the root element. Every setting below is a child of it, and the
                ' WriteEndElement after the last block closes it.
                writer.WriteStartElement(CallerVerifier.GetString2(-1143528368))
                ' Every block follows the same pattern: open an element named by a
                ' CallerVerifier.GetString2 key, write the value as text, then close the element.
                ' Changing a key changes that element's name in the file. The empty Catch discards
                ' any error from the block and moves on to the next setting.
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144163779))
                    ' EditValue is an Object and is converted to String implicitly when passed to
                    ' WriteString. A value of Nothing stays Nothing, and WriteString writes no
                    ' content for it, so the setting is saved as a self-closing element.
                    writer.WriteString(GetText3().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143323445))
                    writer.WriteString(GetText8().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144232891))
                    ' Text is the editor's displayed string rather than its EditValue. The date is
                    ' therefore saved in the editor's display format, not as a date value.
                    writer.WriteString(GetDate19().Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563161))
                    ' Checked is a Boolean, and its implicit conversion to String gives "True" or
                    ' "False". That is the form every check box takes in the file.
                    writer.WriteString(GetCheck51().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563298))
                    writer.WriteString(GetText14().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508193))
                    writer.WriteString(GetSettingEdit06().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143171483))
                    writer.WriteString(GetCheck34().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143171479))
                    writer.WriteString(GetText38().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505693))
                    writer.WriteString(GetSettingEdit09().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508602))
                    writer.WriteString(GetText12().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508980))
                    writer.WriteString(GetText33().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508975))
                    writer.WriteString(GetText24().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144233979))
                    ' The lookup's value goes through AppHelper.GetLookUpValueOrNull with False as
                    ' the second argument. Every lookup on this form uses this same call.
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetSettingLookUp13(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508488))
                    writer.WriteString(GetText25().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143998369))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetLookUp23(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508557))
                    writer.WriteString(GetText10().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508524))
                    writer.WriteString(GetText16().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508960))
                    writer.WriteString(GetText45().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508837))
                    writer.WriteString(GetText43().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508802))
                    writer.WriteString(GetSettingEdit20().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508771))
                    writer.WriteString(GetText39().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508791))
                    writer.WriteString(GetSettingEdit22().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144231981))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetLookUp48(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143509245))
                    writer.WriteString(GetSecondTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144232081))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetFirstLookUp(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143563968))
                    writer.WriteString(GetText31().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143508641))
                    writer.WriteString(GetText56().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143564250))
                    writer.WriteString(GetText62().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144227774))
                    ' This search lookup is saved through AppHelper.GetSearchLookUpText, unlike
                    ' the other lookups, which use GetLookUpValueOrNull.
                    writer.WriteString(AppHelper.GetSearchLookUpText(GetSearchLookUp()))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507948))
                    writer.WriteString(GetFifthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143509018))
                    ' This editor is saved from Text rather than EditValue, like the date editor
                    ' above and GetSixthTextBox and GetSettingEdit61 below. Its stored form
                    ' follows what the editor displays.
                    writer.WriteString(GetSettingEdit31().Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143518902))
                    writer.WriteString(GetSixthTextBox().Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520090))
                    writer.WriteString(GetEighthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143521270))
                    writer.WriteString(GetSettingEdit34().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520036))
                    writer.WriteString(GetSeventhTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519680))
                    writer.WriteString(GetTwentiethTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519542))
                    writer.WriteString(GetSettingEdit37().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519603))
                    writer.WriteString(GetSettingEdit38().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519928))
                    writer.WriteString(GetSettingEdit39().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520176))
                    writer.WriteString(GetThirdTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520139))
                    writer.WriteString(GetSettingEdit41().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520156))
                    writer.WriteString(GetTwelfthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520108))
                    writer.WriteString(GetEleventhTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520123))
                    writer.WriteString(GetTenthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520073))
                    writer.WriteString(GetNinthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520187))
                    writer.WriteString(GetFourthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520061))
                    writer.WriteString(GetFourteenthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520497))
                    writer.WriteString(GetFifteenthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520420))
                    writer.WriteString(GetSixteenthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143520672))
                    writer.WriteString(GetSettingEdit50().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519628))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetEighthLookUp(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519490))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetSeventhLookUp(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519647))
                    writer.WriteString(GetNineteenthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519509))
                    writer.WriteString(GetSeventeenthTextBox().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143521256))
                    writer.WriteString(GetSettingEdit55().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143323488))
                    writer.WriteString(GetSettingEdit56().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144250294))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetFifthLookUp(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144234168))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetFourthLookUp(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144234065))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetThirdLookUp(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144234482))
                    writer.WriteString(AppHelper.GetLookUpValueOrNull(GetSecondLookUp(), False))
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144209072))
                    writer.WriteString(GetSettingEdit61().Text)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1144273797))
                    writer.WriteString(GetSecondCheckBox().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143519804))
                    writer.WriteString(GetSettingCheck63().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505049))
                    writer.WriteString(GetSettingCheck64().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143504906))
                    writer.WriteString(GetSettingEdit65().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143504928))
                    writer.WriteString(GetSettingEdit66().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505532))
                    writer.WriteString(GetSettingCheck67().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505697))
                    writer.WriteString(GetSettingCheck68().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143505678))
                    writer.WriteString(GetSettingEdit69().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143518724))
                    writer.WriteString(GetFirstCheckBox().Checked)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506631))
                    writer.WriteString(GetSettingEdit71().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506562))
                    writer.WriteString(GetSettingEdit72().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506509))
                    writer.WriteString(GetSettingEdit73().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506448))
                    writer.WriteString(GetSettingEdit74().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506891))
                    writer.WriteString(GetSettingEdit75().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506870))
                    writer.WriteString(GetSettingEdit76().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506801))
                    writer.WriteString(GetSettingEdit77().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143506740))
                    writer.WriteString(GetSettingEdit78().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507199))
                    writer.WriteString(GetSettingEdit79().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507135))
                    writer.WriteString(GetSettingEdit80().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507071))
                    writer.WriteString(GetSettingEdit81().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507007))
                    writer.WriteString(GetSettingEdit82().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507455))
                    writer.WriteString(GetSettingEdit83().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507391))
                    writer.WriteString(GetSettingEdit84().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507327))
                    writer.WriteString(GetSettingEdit85().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507263))
                    writer.WriteString(GetSettingEdit86().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507711))
                    writer.WriteString(GetSettingEdit87().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507647))
                    writer.WriteString(GetSettingEdit88().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507583))
                    writer.WriteString(GetSettingEdit89().EditValue)
                    writer.WriteEndElement()
                Catch : End Try
                Try
                    writer.WriteStartElement(CallerVerifier.GetString2(-1143507519))
                    writer.WriteString(GetSettingEdit90().EditValue)
                    writer.WriteEndElement()
                Catch : End Try

                ' Closes the root element opened before the first block, after all settings have
                ' been written.
                writer.WriteEndElement()
                writer.WriteEndDocument()
                ' Close flushes buffered output to the file and releases it. Until this line runs,
                ' the file on disk may be incomplete.
                writer.Close()
            End If
        Catch ex As Exception

            ' The message is a CallerVerifier.GetString2 prefix followed by the exception message.
            ' Only the caption goes through TranslationModule.Translate. Errors discarded inside
            ' the per-setting blocks never reach this point.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528410) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
