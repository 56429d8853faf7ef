' Loads a batch of numeric codes, given as bracketed comma-separated text, through
' DataSetLoader.PrintReportAsync while a progress bar counts them. The constructor keeps the text,
' LoadForm splits it into codes and labels the button, and StartButton_Click reads that array.
' Empty text closes the form with a message instead.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class BatchProgressForm2

    Public Sub New(Optional ByVal codeList As String = "")

        InitializeComponent()
        codeListText = codeList
    End Sub

    Private codeListText As String
    Private codes() As String

    Private Sub LoadForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If codeListText.Length > 0 Then
                ' Brackets are stripped before splitting, so "[12,34]" gives {"12","34"} and the
                ' button shows a count of 2.
                codes = codeListText.ToString.Replace("[", String.Empty).Replace("]", String.Empty).Split(",")
                StartButton.Text = String.Format("{0} {1} Data", TranslationModule.Translate("Load Kode"), codes.Length)
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Tidak ada data untuk Kode"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub StartButton_Click(sender As Object, e As EventArgs) Handles StartButton.Click
        ' Any answer other than Yes, including Cancel, leaves without loading; No is the default
        ' button.
        If Not XtraMessageBox.Show(String.Format(TranslationModule.Translate("Yakin Load {0} Data Kode ?"), codes.Length), TranslationModule.Translate("Konfirmasi Loading"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub

        Try
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False

            ' With Step 1 and Maximum equal to the count, the bar is full after the last code.
            ProgressBar.Properties.Maximum = codes.Length
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            For i As Integer = 0 To codes.Length - 1
                ' DoEvents lets the form repaint between codes.
                Application.DoEvents()
                Dim refreshAfter As Boolean
                ProgressBar.PerformStep()
                ProgressBar.Update()

                ' Above 15 codes, only the last call refreshes; with 20 codes, only i = 19 passes
                ' True.
                If codes.Length > 15 Then
                    If codes.Length = i + 1 Then
                        refreshAfter = True
                    Else
                        refreshAfter = False
                    End If
                Else
                    refreshAfter = True
                End If

                ' A code that CInt cannot convert throws, and the catch below skips the remaining
                ' codes.
                DataSetLoader.PrintReportAsync(Me, CInt(codes(i)), False, True, refreshAfter, False)
            Next
            Me.Refresh()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Kode Loaded"), 5000)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The splash screen is closed whether or not the loop finished.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
