' Loads and saves a flat XML settings file whose child elements are named after the form's
' controls, one value per control. On load the form checks access to section 95, shows a wait
' form, binds three lookups from XML files in CountLoad, and then fills the controls in UnMarkAll
' from the file path stored under the SettingsFile value of DataAccess.SettingsKey. The toolbar's
' OpenItem writes the controls out through SaveesN, and LoadItem reads a file picked by the user.
' SaveesN and UnMarkAll must use the same element names, or a saved value will not load back.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Xml
Imports System.Text

Public NotInheritable Class SettingsForm4
    Sub New()

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().

    End Sub
    ''' <summary>
    ''' The access check runs before anything is bound. On denial the form is closed and Exit Sub
    ''' leaves the Try, but the Finally block still runs, so TranslateForm and CloseForm are called
    ''' on that path too.
    ''' </summary>
    Private Sub SettingsForm4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(95, "Settings") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Нет доступа к разделу № ") & 95 & ". " & AppHelper.AppInfo, TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If
            ' The wait form stays up while the lookups bind and the file loads, and the Finally
            ' block closes it. UnMarkAll also closes it before any message box or dialog, so the
            ' wait form is not left open over them.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' CountLoad must run first, so the lookups have their data sources before UnMarkAll
            ' assigns their EditValue.
            CountLoad()
            ' True makes UnMarkAll start from the stored settings path instead of going straight
            ' to a file dialog.
            UnMarkAll(True)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, BarManagerHost, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Each lookup keeps in its Tag the relative path of the file it was bound from. All three
    ''' binds share one Try, so if one throws, the message is shown and any lookup after it stays
    ''' unbound.
    ''' </summary>
    Private Sub CountLoad()
        Try
            ' The profile list path is built from the ProfileFolder label text. For example, if
            ' FormatLabelText returns "Main", the path is "Profiles\Main.xml".
            ProfileLookUp.Tag = "Profiles\" & DataAccess.FormatLabelText("ProfileFolder", String.Empty, False) & ".xml"
            GridHelper.BindLookUpFromFile(ProfileLookUp, CStr(ProfileLookUp.Tag), "Code", "Name", String.Empty, False, 12)
            DatabaseLookUp.Tag = "Printers.xml"
            GridHelper.BindLookUpFromFile(DatabaseLookUp, CStr(DatabaseLookUp.Tag), "ID", "PrinterName", String.Empty, False, 12)
            ServerLookUp.Tag = "Systems.xml"
            GridHelper.BindLookUpFromFile(ServerLookUp, CStr(ServerLookUp.Tag), "ID", "SystemName", String.Empty, False, 12)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Gets a settings file path and copies its element values into the controls. With Load True it
    ''' uses the stored path and falls back to an open dialog only when that file does not exist.
    ''' With False it always asks. An empty stored value fails File.Exists, so the message shows an
    ''' empty name and then the dialog opens.
    ''' </summary>
    Private Sub UnMarkAll(ByVal Load As Boolean)
        Try
            Dim Dir As String
            If Load Then
                Dir = CStr(DataAccess.SettingsKey.GetValue("SettingsFile", String.Empty))
                If Not File.Exists(Dir) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("Файл настроек {0} не найден."), Dir), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Dir = AppHelper.ShowOpenFileDialog("XML (*.xml)|*.xml", String.Empty)
                End If
            Else
                Dir = AppHelper.ShowOpenFileDialog("XML (*.xml)|*.xml", String.Empty)
            End If
            ' An empty path, as from a cancelled dialog, ends here and leaves every control and
            ' the title unchanged.
            If Dir.Length = 0 Then Exit Sub
            ' The title shows the translated word and the loaded path, for example "Настройки -
            ' C:\s.xml" before translation.
            Me.Text = String.Format("{0} - {1}", TranslationModule.Translate("Настройки"), Dir)
            ' The five numeric elements are required. A missing or non-integer one throws and ends
            ' the load, so the controls set before it keep their new values and the ones after it
            ' keep their old ones. An empty one, saved from an empty field, loads as empty.
            Dim Root As XElement = XDocument.Load(Dir).Root
            ' SaveesN writes the EditValue as text, so "60" is saved and read back as the Integer 60.
            ' The editor mask allows one to three digits, 0 to 999.
            DayText.EditValue = AppHelper.ParseIntOrNull(Root.Element("DayText").Value)
            HourText.EditValue = AppHelper.ParseIntOrNull(Root.Element("HourText").Value)
            SecondText.EditValue = AppHelper.ParseIntOrNull(Root.Element("SecondText").Value)
            MinuteText.EditValue = AppHelper.ParseIntOrNull(Root.Element("MinuteText").Value)
            WidthText.EditValue = AppHelper.ParseIntOrNull(Root.Element("WidthText").Value)
            ' ProfileLookUp is the one optional element whose failure is reported, through a timed
            ' alert with 10000 as its duration argument. The later optional elements fail
            ' silently.
            Try
                ProfileLookUp.EditValue = AppHelper.ParseIntOrNull(Root.Element("ProfileLookUp").Value)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
            ' Every check box is read in its own Try. A missing element throws on .Value, and text
            ' other than "True" or "False" (in any case) makes Boolean.Parse throw. Either way the
            ' check box keeps its current state and loading goes on.
            Try
                AutoSaveCheck.Checked = Boolean.Parse(Root.Element("AutoSaveCheck").Value)
            Catch
            End Try
            Try
                ShowTimeCheck.Checked = Boolean.Parse(Root.Element("ShowTimeCheck").Value)
            Catch
            End Try
            Try
                TipCheck.Checked = Boolean.Parse(Root.Element("TipCheck").Value)
            Catch
            End Try
            Try
                ActionLogCheck.Checked = Boolean.Parse(Root.Element("ActionLogCheck").Value)
            Catch
            End Try
            Try
                LoggingCheck.Checked = Boolean.Parse(Root.Element("LoggingCheck").Value)
            Catch
            End Try
            Try
                ArchiveCheck.Checked = Boolean.Parse(Root.Element("ArchiveCheck").Value)
            Catch
            End Try
            Try
                BackupCheck.Checked = Boolean.Parse(Root.Element("BackupCheck").Value)
            Catch
            End Try
            Try
                ReportCheck.Checked = Boolean.Parse(Root.Element("ReportCheck").Value)
            Catch
            End Try
            Try
                LogCheck.Checked = Boolean.Parse(Root.Element("LogCheck").Value)
            Catch
            End Try
            Try
                TrustCheck.Checked = Boolean.Parse(Root.Element("TrustCheck").Value)
            Catch
            End Try
            Try
                ' Read as plain text. A missing element leaves the current text in place.
                ServerText.Text = Root.Element("ServerText").Value
            Catch
            End Try
            Try
                ' As with ProfileLookUp, an empty element gives an empty lookup, but here a
                ' missing or bad value is ignored silently.
                DatabaseLookUp.EditValue = AppHelper.ParseIntOrNull(Root.Element("DatabaseLookUp").Value)
            Catch
            End Try
            Try
                ServerLookUp.EditValue = AppHelper.ParseIntOrNull(Root.Element("ServerLookUp").Value)
            Catch
            End Try
        Catch ex As Exception
            ' Failures outside the inner Try blocks end here: a file that cannot be read or parsed
            ' by XDocument.Load, or a missing or non-integer required element.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every control's value to a file chosen in a save dialog that starts from the stored
    ''' settings path. The output is a Settings root with one child per control, using the names
    ''' UnMarkAll reads. An empty result from the dialog means nothing is written.
    ''' </summary>
    Private Sub SaveesN()
        Try
            Dim D1c As String = AppHelper.BrowseForSaveFile("XML (*.xml)|*.xml", CStr(DataAccess.SettingsKey.GetValue("SettingsFile", String.Empty)))
            If D1c.Length > 0 Then
                ' XmlTextWriter creates the file, or overwrites it if it already exists, and
                ' encodes it as UTF-8. WriteStartDocument(True) adds standalone="yes" to the XML
                ' declaration.
                Dim textWriter As XmlTextWriter = New XmlTextWriter(D1c, Encoding.UTF8)
                textWriter.WriteStartDocument(True)
                textWriter.Formatting = Formatting.Indented
                textWriter.Indentation = 2
                textWriter.WriteStartElement("Settings")
                ' Each element is written in its own Try, so an exception there is swallowed and
                ' writing goes on with the next element.
                Try
                    textWriter.WriteStartElement("DayText")
                    ' Convert.ToString turns an EditValue of Nothing into an empty string, so an
                    ' empty editor still produces the element.
                    textWriter.WriteString(Convert.ToString(DayText.EditValue))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("HourText")
                    textWriter.WriteString(Convert.ToString(HourText.EditValue))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("SecondText")
                    textWriter.WriteString(Convert.ToString(SecondText.EditValue))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("MinuteText")
                    textWriter.WriteString(Convert.ToString(MinuteText.EditValue))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("WidthText")
                    textWriter.WriteString(Convert.ToString(WidthText.EditValue))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("ProfileLookUp")
                    ' The lookups are saved through GetLookUpValueOrNull rather than
                    ' Convert.ToString. UnMarkAll reads the text back with ParseIntOrNull.
                    textWriter.WriteString(AppHelper.GetLookUpValueOrNull(ProfileLookUp, False))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("AutoSaveCheck")
                    ' CStr on a Boolean gives "True" or "False", which is exactly what
                    ' Boolean.Parse accepts on load.
                    textWriter.WriteString(CStr(AutoSaveCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("ShowTimeCheck")
                    textWriter.WriteString(CStr(ShowTimeCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("TipCheck")
                    textWriter.WriteString(CStr(TipCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("ActionLogCheck")
                    textWriter.WriteString(CStr(ActionLogCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("LoggingCheck")
                    textWriter.WriteString(CStr(LoggingCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("ArchiveCheck")
                    textWriter.WriteString(CStr(ArchiveCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("BackupCheck")
                    textWriter.WriteString(CStr(BackupCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("ReportCheck")
                    textWriter.WriteString(CStr(ReportCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("LogCheck")
                    textWriter.WriteString(CStr(LogCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("TrustCheck")
                    textWriter.WriteString(CStr(TrustCheck.Checked))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("ServerText")
                    ' Written as the raw Text, and restored the same way.
                    textWriter.WriteString(ServerText.Text)
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("DatabaseLookUp")
                    textWriter.WriteString(AppHelper.GetLookUpValueOrNull(DatabaseLookUp, False))
                    textWriter.WriteEndElement()
                Catch
                End Try
                Try
                    textWriter.WriteStartElement("ServerLookUp")
                    textWriter.WriteString(AppHelper.GetLookUpValueOrNull(ServerLookUp, False))
                    textWriter.WriteEndElement()
                Catch
                End Try
                ' This closes the Settings root. WriteEndDocument then closes any element still
                ' open, and Close flushes and releases the file.
                textWriter.WriteEndElement()
                textWriter.WriteEndDocument()
                textWriter.Close()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, OpenItem saves: it runs SaveesN.
    ''' </summary>
    Private Sub OpenItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenItem.ItemClick
        SaveesN()
    End Sub

    ''' <summary>
    ''' Always asks for a file, because False skips the stored path.
    ''' </summary>
    Private Sub LoadItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LoadItem.ItemClick
        UnMarkAll(False)
    End Sub

    ''' <summary>
    ''' Despite its name, SaveItem saves nothing: it shows AppHost.PlacementForm and passes this
    ''' form to Show.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        AppHost.PlacementForm.Show(Me)
    End Sub
End Class
