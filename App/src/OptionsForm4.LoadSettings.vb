' Loads a saved XML settings file into this form's editors. The path comes from the stored
' settings value or from an open-file dialog. Each child element of the document root is read by
' name and parsed into one control. Every read sits in its own Try block, so a missing or
' malformed element leaves only that control unchanged while the rest still load. Failures outside
' those blocks, such as an unreadable file, stop the load and show one error box.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO

Partial Public NotInheritable Class OptionsForm4
    Inherits XtraForm

    ''' <summary>
    ''' When useSavedPath is True, the stored path is tried first and the dialog opens only if that
    ''' file does not exist. When it is False, the dialog always chooses the file.
    ''' </summary>
    Private Sub LoadSettings(useSavedPath As Boolean)
        Try
            Dim configPath As String
            If useSavedPath Then
                configPath = CStr(DataAccess.SettingsKey.GetValue("SMTPconfig", String.Empty))
                ' A stored value of String.Empty also fails File.Exists, so a never-saved path
                ' shows the not-found message before the dialog opens.
                If Not IO.File.Exists(configPath) Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("فایل {0} یافت نشد"), configPath), TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    configPath = AppHelper.ShowOpenFileDialog("open_SMTPconfig_{", String.Empty)
                End If
            Else
                configPath = AppHelper.ShowOpenFileDialog("open_SMTPconfig_{", String.Empty)
            End If
            ' An empty path returns before the title or any control is touched, so the form keeps
            ' its current values.
            If configPath.Length = 0 Then Return
            ' The title shows which file is loaded, so the user can tell the source after several
            ' loads.
            Me.Text = TranslationModule.Translate("پیکربندیSMTP ") & "    " & configPath
            ' If the file is missing or is not well-formed XML, Load throws and the outer Catch
            ' reports it, so no control below is changed.
            Dim root As System.Xml.Linq.XElement = System.Xml.Linq.XDocument.Load(configPath).Root
            ' root.Element returns Nothing for an absent element, and .Value then throws. For
            ' example, if there is no p1 element, or it holds "abc" so Integer.Parse fails, the
            ' exception is swallowed and TextEdit6 keeps its prior value.
            Try
                TextEdit6.EditValue = Integer.Parse(root.Element("p1").Value)
            Catch
            End Try
            Try
                TextEdit5.EditValue = Integer.Parse(root.Element("p5").Value)
            Catch
            End Try
            Try
                TextEdit2.EditValue = Integer.Parse(root.Element("p2").Value)
            Catch
            End Try
            Try
                TextEdit.EditValue = Integer.Parse(root.Element("p12").Value)
            Catch
            End Try
            Try
                TextEdit4.EditValue = Integer.Parse(root.Element("p3").Value)
            Catch
            End Try
            Try
                TextEdit3.EditValue = Integer.Parse(root.Element("p4").Value)
            Catch
            End Try
            ' Unlike most other reads, these four lookup reads (p11, p13, p111, p1111) show the
            ' exception message on failure instead of ignoring it. Loading then continues with the
            ' next field.
            Try
                SearchLookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element("p11").Value)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Try
                LookUpEdit.EditValue = AppHelper.ParseIntOrNull(root.Element("p13").Value)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Try
                FourthLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element("p111").Value)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Try
                ThirdLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element("p1111").Value)
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Try
                TextEdit4.EditValue = Integer.Parse(root.Element("p3").Value)
            Catch
            End Try
            Try
                TextEdit3.EditValue = Integer.Parse(root.Element("p4").Value)
            Catch
            End Try
            Try
                TextEdit8.EditValue = Integer.Parse(root.Element("p6").Value)
            Catch
            End Try
            Try
                TextEdit7.EditValue = Integer.Parse(root.Element("p7").Value)
            Catch
            End Try
            Try
                SpinEdit.EditValue = Integer.Parse(root.Element("KEY_PLACEHOLDER").Value)
            Catch
            End Try
            Try
                ' Color.FromName does not throw for an unknown name; it returns a color whose ARGB
                ' value is zero. So this Catch only covers a missing p8 element.
                ColorEdit.Color = Color.FromName(root.Element("p8").Value)
            Catch
            End Try
            Try
                ColorEdit3.Color = Color.FromName(root.Element("p9").Value)
            Catch
            End Try
            Try
                ColorEdit2.Color = Color.FromName(root.Element("p10").Value)
            Catch
            End Try
            Try
                ' Boolean.Parse accepts "True" or "False" in any letter case. A value such as "1"
                ' throws, and CheckEdit keeps its state.
                CheckEdit.Checked = Boolean.Parse(root.Element("p0").Value)
            Catch
            End Try
            Try
                LookUpEdit2.EditValue = AppHelper.ParseIntOrNull(root.Element("p15").Value)
            Catch
            End Try
            Try
                FourthTextBox.EditValue = Integer.Parse(root.Element("p49").Value)
            Catch
            End Try
            Try
                ThirdTextBox.EditValue = Integer.Parse(root.Element("p411").Value)
            Catch
            End Try
            Try
                SecondSpinner.EditValue = Integer.Parse(root.Element("p48").Value)
            Catch
            End Try
            Try
                FourthColorPicker.Color = Color.FromName(root.Element("p52").Value)
            Catch
            End Try
            Try
                SixthColorPicker.Color = Color.FromName(root.Element("p51").Value)
            Catch
            End Try
            Try
                FifthColorPicker.Color = Color.FromName(root.Element("p50").Value)
            Catch
            End Try
            Try
                SecondCheckBox.Checked = Boolean.Parse(root.Element("p25").Value)
            Catch
            End Try
            Try
                SecondLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element("p23").Value)
            Catch
            End Try
            Try
                TextEdit10.EditValue = Integer.Parse(root.Element("p103").Value)
            Catch
            End Try
            Try
                TextEdit9.EditValue = Integer.Parse(root.Element("p105").Value)
            Catch
            End Try
            Try
                SpinEdit2.EditValue = Integer.Parse(root.Element("p106").Value)
            Catch
            End Try
            ' This field is assigned as the raw string with no parsing, so any text value loads.
            Try
                TextEdit11.EditValue = root.Element("p107").Value
            Catch
            End Try
            Try
                ColorEdit4.Color = Color.FromName(root.Element("p108").Value)
            Catch
            End Try
            Try
                CheckEdit2.Checked = Boolean.Parse(root.Element("p109").Value)
            Catch
            End Try
            Try
                SecondTextBox.EditValue = Integer.Parse(root.Element("p16").Value)
            Catch
            End Try
            Try
                FirstTextBox.EditValue = Integer.Parse(root.Element("p17").Value)
            Catch
            End Try
            Try
                FirstSpinner.EditValue = Integer.Parse(root.Element("p18").Value)
            Catch
            End Try
            Try
                FirstColorPicker.Color = Color.FromName(root.Element("p19").Value)
            Catch
            End Try
            Try
                ThirdColorPicker.Color = Color.FromName(root.Element("p210").Value)
            Catch
            End Try
            Try
                SecondColorPicker.Color = Color.FromName(root.Element("p20").Value)
            Catch
            End Try
            Try
                FirstCheckBox.Checked = Boolean.Parse(root.Element("p21").Value)
            Catch
            End Try
            Try
                FirstLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element("p28").Value)
            Catch
            End Try
            Try
                SpinEdit4.EditValue = Integer.Parse(root.Element("p30").Value)
            Catch
            End Try
            Try
                SpinEdit3.EditValue = Integer.Parse(root.Element("p31").Value)
            Catch
            End Try
            ' p30 also fed SpinEdit4 above. Here the same element's text goes into TextEdit13
            ' unparsed, so it loads even when the integer parse failed.
            Try
                TextEdit13.Text = root.Element("p30").Value
            Catch
            End Try
            Try
                ' p9 is read a second time, as plain text. It was read as a color name for
                ' ColorEdit3 earlier.
                TextEdit12.Text = root.Element("p9").Value
            Catch
            End Try
            Try
                ' p10 was read as a color name for ColorEdit2 above. Here it must parse as a
                ' Boolean, so a color name such as "Red" leaves CheckEdit4 unchanged.
                CheckEdit4.Checked = Boolean.Parse(root.Element("p10").Value)
            Catch
            End Try
            Try
                CheckEdit3.Checked = Boolean.Parse(root.Element("p11").Value)
            Catch
            End Try
            ' p12 also set TextEdit earlier. Both controls get the same integer when it parses.
            Try
                ThirdSpinner.EditValue = Integer.Parse(root.Element("p12").Value)
            Catch
            End Try
            Try
                ' Text is assigned directly, so an empty p33 element clears FifthTextBox rather
                ' than leaving it as it was.
                FifthTextBox.Text = root.Element("p33").Value
            Catch
            End Try
            Try
                ThirdCheckBox.Checked = Boolean.Parse(root.Element("p36").Value)
            Catch
            End Try
        Catch ex As Exception
            ' This message covers only failures outside the per-field blocks, such as file
            ' loading. Any controls already assigned keep their new values.
            XtraMessageBox.Show("خطا در بارگذاری" & ex.Message.ToString, TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
