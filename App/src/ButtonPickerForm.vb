' Shows one check button per row of a supplied DataTable, lets the user keep exactly one checked,
' and on confirmation may store the checked button's tag as the current selection. The constructor
' only copies its arguments into fields, and the Load handler passes them to
' ProcessingState.AddCheckButton for every row, wiring each button to checkBtn_CheckedChanged.
' sbPovrat_Click reads the checked button back; when the QN argument was 1 it writes the tag to
' the settings key and to TranslationModule.selectID, which the next Load uses to check that
' button again. Other handlers filter buttons by text, write TranslationModule.MissingTerms to a
' file and open owned forms.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports AlnoLin
Imports Microsoft.Win32

Public NotInheritable Class ButtonPickerForm

    Sub New(ByVal dt As DataTable, _
            rd As Integer, _
            sir As Integer, _
            vis As Integer, _
            bn As Boolean, _
            broptxt As String, _
            broptxt1 As String, _
            broptxt2 As String, _
            PN As String, _
           ByVal SNM As Integer, _
           ByVal QN As Integer)

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call. 
        dttbl = dt
        ' Nothing is built here; the table and these values are only used when Load runs, so the
        ' table must still hold its rows by then.
        redizborrr = rd
        sirenjeborrr = sir
        visinaborrrr = vis
        boolenethere = bn
        broptxt1border = broptxt
        broptxt2border = broptxt1
        broptxt3border = broptxt2
        PageNamelBorder = PN
        ' SNM is passed to every AddCheckButton call, while QN is read only in sbPovrat_Click to
        ' decide whether the choice is stored.
        selrowszabor = SNM
        selrowqvdraniuna = QN


    End Sub


    Private Sub ButtonPickerForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with RestoreFormBounds in Load, where 750 by 490 is passed as the size.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private dttbl As DataTable
    Private redizborrr As Integer
    Private sirenjeborrr As Integer
    Private visinaborrrr As Integer
    Private broptxt1border As String
    Private broptxt2border As String
    Private broptxt3border As String
    Private PageNamelBorder As String
    Private boolenethere As Boolean
    ''' <summary>
    ''' Set whenever a button becomes checked, but sbPovrat_Click asks FindChecked for the checked
    ''' button instead of reading this.
    ''' </summary>
    Private checkedID As Integer
    Private selrowszabor As Integer
    Private selrowqvdraniuna As Integer

    Private Sub F_izbraniOrgedeni_Ruc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 750, 490)

            ' Adding many buttons with layout suspended avoids a relayout per button; ResumeLayout
            ' sits in Finally so the panel resumes even if a row fails halfway.
            ButtonPanel.SuspendLayout()

            ' Every row needs broptxt and B4space columns; a DBNull value makes CStr throw, the
            ' Catch shows the message, and buttons added before that row remain.
            For Each row As DataRow In dttbl.Rows
                ProcessingState.AddCheckButton(ButtonPanel, CStr(row("broptxt")), CStr(row("B4space")), redizborrr, _
                              sirenjeborrr, visinaborrrr, AddressOf checkBtn_CheckedChanged, boolenethere, broptxt1border, _
                              broptxt2border, broptxt3border, PageNamelBorder, selrowszabor, Nothing)
            Next

            ' The save button appears only while untranslated terms are pending, and its caption
            ' carries their count.
            If TranslationModule.MissingTerms.Count > 0 Then
                SaveButton.Text = String.Format("ПОСТОЈАТ {0} ПРОМЕНИ ВО ПАРТНЕРИ ... ЗАЧУВАЈ ПРВ СO ОПЦИЈА-НА 'Зачувај ги направените измени во листата со Партнери ...'", TranslationModule.MissingTerms.Count)
                SaveButton.Visible = True
            End If

        Catch ex As Exception
            XtraMessageBox.Show("ГРЕШКА: " + ex.Message.ToString, TranslationModule.Translate("Избери"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ButtonPanel.ResumeLayout()
            OpenButton.Text = TranslationModule.Translate(OpenButton.Text)
            ' Controls.Count counts every button in the panel, including any later hidden by the
            ' search filter.
            ButtonGroup.Text = TranslationModule.Translate("Отвори .... ") + vbTab + ButtonPanel.Controls.Count.ToString
            ' A selectID of -1 means nothing was stored; otherwise the button whose tag text
            ' equals the stored ID is checked again.
            If TranslationModule.selectID > -1 Then
                ProcessingState.SetCheckedByTag(ButtonPanel, True, CStr(TranslationModule.selectID))
            End If
        End Try

    End Sub

    Private Sub checkBtn_CheckedChanged(sender As Object, e As EventArgs)
        Try
            Dim chkk As DevExpress.XtraEditors.CheckButton
            chkk = DirectCast(sender, DevExpress.XtraEditors.CheckButton)
            ' Only a change to checked is handled; when the other buttons are unchecked, any
            ' events they raise arrive with Checked False and do nothing.
            If chkk.Checked = True Then
                ' A tag that is not numeric makes CInt throw, and the empty Catch leaves the form
                ' unchanged.
                checkedID = CInt(chkk.Tag)
                ProcessingState.SetCheckedExcept(ButtonPanel, False, chkk)
                Me.Text = TranslationModule.Translate("Преполсетена податотка за : ") + "   " + chkk.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub sbPovrat_Click(sender As Object, e As EventArgs) Handles sbPovrat.Click

        Try
            Dim chk As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(ButtonPanel)
            If chk Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("ВИ МОЛЕМ ИЗБЕРЕТЕ ЕДНА .... ОД ОПЦИИТЕ ....!!!"),
                                TranslationModule.Translate("Избери"),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Else
                ' With any QN other than 1 the form closes without storing the choice.
                If selrowqvdraniuna = 1 Then

                    ' The tag goes to the settings key as a string and to selectID as an integer,
                    ' so both must hold a numeric tag.
                    DataAccess.SettingsKey.SetValue("selectID", chk.Tag, RegistryValueKind.String)
                    TranslationModule.selectID = CInt(chk.Tag)
                    TranslationModule.vtoraZiskanaPonudaNow = chk.Text
                    AppHost.vtoraZiskanaPonuda.Caption = chk.Text
                    XtraMessageBox.Show(TranslationModule.Translate("Внимание ....!!! Со таа опција ќе почнеш да работиш во тројникот .... "),
                                        "Избери",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Exclamation)
                End If
                Me.Close()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("КЛ" + ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub SearchEdit_DoubleClick(sender As Object, e As EventArgs) Handles SearchEdit.DoubleClick
        Try
            OpenVirtualKeyboard(SearchEdit, SearchEdit.Text, 0)
        Catch
        End Try
    End Sub

    Private Sub OpenVirtualKeyboard(edit As TextEdit, text As String, mode As Integer)
        Try
            ' The keyboard form receives the edit box and its current text; the double-click
            ' handler passes mode 0.
            Dim f As VirtualKeyboardForm = New VirtualKeyboardForm(edit, text, True, Nothing, True, True, False, mode, False, Nothing)
            AddOwnedForm(f)
            f.Show()
        Catch ex As Exception
            XtraMessageBox.Show("ГРЕШКА: " + ex.Message.ToString, TranslationModule.Translate("Избери"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SearchEdit_EditValueChanged(sender As Object, e As EventArgs) Handles SearchEdit.EditValueChanged
        Try
            ' The wait form opens on every edit of the search text and is closed in Finally
            ' whether filtering succeeds or not.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ButtonPanel.SuspendLayout()
            For Each sb As SimpleButton In ButtonPanel.Controls
                ' String.Contains is case-sensitive, so a search for "ab" hides a button reading
                ' "AB"; an empty search text matches every button and shows them all.
                If sb.Text.Contains(SearchEdit.Text) Then
                    sb.Visible = True
                Else
                    sb.Visible = False
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Пребарај: " + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            ButtonPanel.ResumeLayout()
        End Try
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' Disabling the button blocks a second click while the file is written; Finally
            ' enables it again.
            SaveButton.Enabled = False
            If TranslationModule.MissingTerms.Count > 0 Then
                Dim pathxls As String = AppHelper.CombinePathSegments(Application.StartupPath, "sklad_partneri")
                ' Distinct drops repeated terms before writing, and the list is cleared
                ' afterwards, so the caption set below always shows a count of 0 and a later click
                ' writes nothing.
                AppHelper.WriteLinesToFile(pathxls, TranslationModule.MissingTerms.Distinct.ToList)
                TranslationModule.MissingTerms.Clear()
                AppHost.vtoraZiskanaPonuda.Caption = TranslationModule.vtoraZiskanaPonudaNow
                SaveButton.Text = String.Format("СОЧУВАЈ ГО СОДРЖАНИЕТО НА ЛИСТАТА - ПАРТНЕРИ и НАПРАВИ ПРОМЕНИ ПОВТОРНО (бараат За Измена) со листата со Партнери - {0}", TranslationModule.MissingTerms.Count)
                AppHelper.OpenFileIfNotEmpty(pathxls)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ЗП" + ex.Message.ToString, 10000)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    Private Sub SpareButton_Click(sender As Object, e As EventArgs) Handles SpareButton.Click

    End Sub

    ''' <summary>
    ''' Any exception from saving the translations is discarded, so the form stays open.
    ''' </summary>
    Private Sub ReloadButton_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click
        Try
            TranslationModule.SaveTranslations()
        Catch
        End Try
    End Sub

    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
        TranslationModule.LoadTranslations()
    End Sub

    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' An owned form with this caption is activated instead of a second copy being made;
            ' Exit Sub still runs Finally, closing the wait form.
            If FormLauncher.ActivateOwnedForm(Me, "Отвори ....") Then Exit Sub
            Dim f As DetailForm3 = New DetailForm3(TranslationModule.statPOCES_PAGE_NAME, "Отвори ....", True, True, True)
            AddOwnedForm(f)
            f.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Отвори: " + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
