' Turns a brace-wrapped, comma-separated list of ids into an array and, after the user confirms,
' passes those ids to ReportSender while a progress bar counts through them. The Load handler
' fills dosyalar and the button caption, and the Click handler depends on that array being set. An
' empty list shows a message and closes the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class BatchProgressForm

    Private dosyalar As String()
    Private mkod As String

    ''' <summary>
    ''' With the default empty string, Load takes the branch that shows the message and closes the
    ''' form.
    ''' </summary>
    Public Sub New(Optional ByVal pltoplu As String = "")
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mkod = pltoplu
    End Sub
    Private Sub mAracGirisFatura(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If mkod.Length > 0 Then
                ' Braces are removed wherever they appear before the split. For example,
                ' "{12,15,20}" gives three items and a caption count of 3; the items are not
                ' trimmed.
                dosyalar = CType(mkod.ToString().Replace("{", String.Empty).Replace("}", String.Empty).Split(","), String())
                RunButton.Text = String.Format("{0} ({1})", TranslationModule.Translate("Belge Yükleme İşlemini Onayla"), dosyalar.Length)
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Belge bulunamadı."), TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translation runs in Finally, so it happens on both branches and after an error.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub yuklepltoplu(sender As Object, e As EventArgs) Handles RunButton.Click

        ' Any answer other than Yes, including Cancel, leaves without sending.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} Fatura Yüklemeyi Onayla"), dosyalar.Length), TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Dim yuk As Boolean
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ProgressBar.Properties.Maximum = dosyalar.Length
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            ProgressCountEdit.EditValue = 0
            For li As Integer = 0 To dosyalar.Length - 1
                ProgressBar.PerformStep()
                ProgressBar.Update()
                ProgressCountEdit.EditValue = li + 1
                ProgressCountEdit.Refresh()
                ' With more than 15 items only the last index sets yuk, so 20 items send only
                ' dosyalar(19). With 15 or fewer items, every id is sent.
                If dosyalar.Length > 15 Then
                    If li = dosyalar.Length - 1 Then
                        yuk = True
                    Else
                        yuk = False
                    End If
                Else
                    yuk = True
                End If

                ' CInt throws on a non-numeric item, which stops the loop and goes to the Catch.
                If yuk = True Then ReportSender.SendReportById(Me, CInt(dosyalar(li)), False)

            Next
            Me.Refresh()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Fatura Dosyaları Toplu sayfalara yüklendi."), 5000)


        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Bilgilendirme"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

End Class
