' Shows a web page in an embedded browser next to a QR code, or, in editor mode, renders HTML
' typed into a memo. The constructor stores the address or HTML and the mode, and Load fills the
' browser and the QR code. Validation of the memo repeats that refresh with the edited text. The
' shared content field holds the current HTML, which is used by PDF export and by the new editor
' window, while toolbar items open, print or export what is shown.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class PageSourceForm
    ''' <summary>
    ''' In normal mode this holds the address; in editor mode it holds the HTML text itself. The QR
    ''' code and the reload item both use whatever value is stored here.
    ''' </summary>
    Dim _url As String
    Dim _editor As Boolean
    ''' <summary>
    ''' Stays empty if the download fails. It is later passed to the PDF export and to the document
    ''' editor window.
    ''' </summary>
    Dim content As String = String.Empty
    Public Sub New(url As String, Optional isEditor As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ReloadItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        _url = url
        _editor = isEditor

    End Sub

    Private Sub loadpage(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The wait form opens before the blocking download. The Finally block closes it, so it
            ' is dismissed even when loading throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not _editor Then
                Using client As New WebClient()
                    ' WebClient decodes the downloaded bytes with this encoding, so the page text
                    ' is read as UTF-8.
                    client.Encoding = Encoding.UTF8
                    content = client.DownloadString(_url)
                End Using
                AppHelper.LoadHtmlIntoBrowser(BrowserControl, content)
                UrlEdit.EditValue = _url
                UrlLabel.Text = _url
                ' The memo is hidden in viewer mode, so its Validated handler is only reached in
                ' editor mode.
                SourceMemo.Visible = False
            Else
                ' In editor mode content starts as the given HTML and is refreshed when SourceMemo is validated.
                content = _url
                SourceMemo.Text = _url
                AppHelper.LoadHtmlIntoBrowser(BrowserControl, _url)
                UrlEdit.Visible = False
                UrlLabel.Visible = False
                ReloadItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' Runs after either branch so the QR code matches _url. If an exception is thrown
            ' earlier, the Catch block skips this call.
            zoomtext()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Loading WebPage " + ex.Message.ToString, 10000)
        Finally

            SplashScreenManager.CloseForm(False)
        End Try
        ' Placed outside the Try block, so the form is translated even after a load error.
        TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Sub
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        System.Diagnostics.Process.Start(_url)
    End Sub
    Private Sub zoomtext()
        Try
            ' The QR payload is the UTF-8 bytes of _url, which in editor mode is the whole HTML
            ' text. Errors are shown as a timed alert instead of being thrown.
            QrCodeControl.BinaryData = System.Text.Encoding.UTF8.GetBytes(_url)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Creating QR " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub Memoedit1_validated(sender As System.Object, e As System.EventArgs) Handles SourceMemo.Validated
        Try

            ' When both checked values match, the edit is rejected, and _url, the browser and the
            ' QR code keep their previous state.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "K108151244" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("You do not have access to this module!Typing not allowed."), TranslationModule.Translate("No Permission"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub

            End If
            _url = SourceMemo.Text
            AppHelper.LoadHtmlIntoBrowser(BrowserControl, _url)
            ' content is read back from the browser's DocumentText rather than from the memo.
            ' ToStringOrEmpty converts the result to a string.
            content = AppHelper.ToStringOrEmpty(BrowserControl.DocumentText)
            zoomtext()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Update URL " + ex.Message.ToString, 10000)
        End Try

    End Sub


    Private Sub loadimage(_tempfilepath As String)
        Try
            If _tempfilepath = String.Empty Then
                Exit Sub
            End If
            Dim logopath As String = "temp.jpg"
            Try

                If File.Exists(logopath) Then
                    My.Computer.FileSystem.DeleteFile(logopath)
                    Threading.Thread.Sleep(100)
                End If
            Catch ex As Exception

            End Try


            Try

            Catch ex As Exception

            End Try
            Dim fs As New FileStream(logopath, FileMode.Open, FileAccess.Read)
            PreviewPicture.Image = Image.FromStream(fs)
            fs.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Creating QR " + ex.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' ImageConverter turns the image into a byte array holding its encoded image data.
    ''' </summary>
    Public Shared Function ImageToBytes(imageIn As Image) As Byte()

        Dim converter As New ImageConverter()
        Return DirectCast(converter.ConvertTo(imageIn, GetType(Byte())), Byte())
    End Function


    Private Sub LabelControl1_HyperlinkClick(sender As Object, e As DevExpress.Utils.HyperlinkClickEventArgs) Handles UrlLabel.HyperlinkClick
    End Sub

    Private Sub LabelControl1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles UrlLabel.DoubleClick
        ' Opens the label's text, which is the address in normal mode, with the shell's default
        ' handler.
        System.Diagnostics.Process.Start(UrlLabel.Text)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick
        ReportHelper.ShowControlPreview(Me, String.Empty)
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            Dim saveimage As String = AppHelper.ShowSaveFileDialog("Save Image As png", String.Empty)
            ' An empty path from the dialog is treated as a cancel, and nothing is saved.
            If saveimage.Length > 0 Then
                Dim imgexprt As Image = QrCodeControl.ExportToImage()
                ' Saving by file name alone does not choose the image format from the file
                ' extension.
                imgexprt.Save(saveimage)
                GridHelper.ShowWarningNotice("Import Saved at " + saveimage + ".")
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Saving Base Image " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub btnNavigate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewWindowItem.ItemClick
        Try
            ' If an owned form with this title is already open, it is brought forward instead of
            ' opening a second one.
            If FormLauncher.ActivateOwnedForm(Me, "Browse URL Address") Then
                Exit Sub
            End If
            ' The current HTML in content is passed as the last argument, so the editor opens with
            ' what this form shows.
            Dim addforms As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, String.Empty, String.Empty, "Save", 0, content)
            AddOwnedForm(addforms)
            addforms.Show()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub btnCrEd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveHtmlItem.ItemClick
        Try

            Dim openfilefromdisk As String = String.Empty

            openfilefromdisk = AppHelper.ShowSaveFileDialog("Click to Find File", String.Empty)


            If openfilefromdisk.Length > 0 Then
                ' Writes the current HTML to the chosen path as a PDF and then opens that file.
                GridHelper.SaveHtmlAsPdf(content, openfilefromdisk)

                AppHelper.OpenFileWithSplash(openfilefromdisk)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Opening Editor " + ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
