' Lets the user export a set of numbered records, passed in as one brace-wrapped, comma-separated
' string, into a chosen folder. The constructor stores that string; Load splits it into entries
' and picks the starting folder. ProcessButton_Click then exports each entry through
' FileUtilities.ExportRecordToFile, shows progress and reports how many exports succeeded. The
' split array _sourceimage is shared between Load and the click handler, so Load must have filled
' it before the button is used.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class FileReplaceForm2
    Private _foldertoproses As String
    ''' <summary>
    ''' Filled only in Load when the passed string is non-empty; each element is later converted
    ''' with CInt, so each entry must be numeric.
    ''' </summary>
    Private _sourceimage() As String
    Sub New(Optional ByVal foldertoproses As String = "")

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _foldertoproses = foldertoproses
    End Sub

    Private Sub FileReplaceForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' GetDirectoryName keeps the parent of the stored path, so the stored value is treated
            ' as a path one level below the folder to show; with no setting, the parent of the
            ' startup folder is used.
            PathEdit.Text = IO.Path.GetDirectoryName(DataAccess.SettingsKey.GetValue("UploadFilePath", Application.StartupPath))

            If _foldertoproses.Length > 0 Then
                ' Braces are removed before splitting, so "{12,15}" becomes two entries, "12" and
                ' "15", and the title then reads "(2 Nomor)".
                _sourceimage = _foldertoproses.ToString().Replace("{", String.Empty).Replace("}", String.Empty).Split(",")
                Me.Text = String.Format("{0}: ({1} Nomor)", TranslationModule.Translate("Upload Gambar ke Folder Images"), _sourceimage.Length)
            Else
                ' An empty input means there is nothing to export, so any open wait form is
                ' dismissed before the error and the form closes.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("File Gambar tidak boleh kosong"), TranslationModule.Translate("pengiriman gagal"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("pengiriman gagal"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including the error paths.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub


    Private Sub ProcessButton_Click(sender As Object, e As EventArgs) Handles ProcessButton.Click
        ' Only an explicit Yes continues; No, Cancel and closing the box all leave without
        ' exporting.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Setuju korirmasi Upload sebanyak {0} Gambar"), _sourceimage.Length), TranslationModule.Translate("Konfirmasi sebelum di Unggah"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            Dim _cek = 0
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ' The bar runs from 0 to the entry count and steps by 1 per entry, so it reaches 100%
            ' after the last one.
            ProgressBar.Properties.Maximum = _sourceimage.Length
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            CountEdit.EditValue = 0
            For z = 0 To _sourceimage.Length - 1
                ProgressBar.PerformStep()
                ProgressBar.Update()
                CountEdit.EditValue = z + 1
                CountEdit.Refresh()
                ' A non-numeric entry makes CInt throw, which ends the loop and goes to the Catch.
                ' Only exports returning True add to the success count.
                If FileUtilities.ExportRecordToFile(CInt(_sourceimage(z)), PathEdit.Text, False, True) Then _cek += 1
            Next
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Pengunggahan Data Berhasil {0} Gambar dari {1} Gambar"), _cek, _sourceimage.Length), 5000)
            ' The target folder is opened after the summary, even when some exports failed.
            AppHelper.OpenDirectoryPath(PathEdit.Text)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("pengiriman gagal"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        PathEdit.Text = AppHelper.BrowseForFolderUntilValid(PathEdit.Text)
    End Sub

End Class
