' Shows a piece of text either as a web address or as HTML in an embedded web view, next to a QR
' code that encodes the same text. The constructor stores the text and the mode. The Load handler
' then picks the display path, hides the controls that don't apply, and renders the QR code.
' sourceText is shared state: editing the memo replaces it and redraws both the view and the code,
' and the open, save and export actions all read it. Errors are shown as timed alerts instead of
' being raised.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public Class QrPreviewForm
    Dim sourceText As String
    Dim isHtml As Boolean
    Dim htmlContent As String = String.Empty

    Public Sub New(ByVal content As String, Optional ByVal asHtml As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()
        ' The item starts out visible. Load hides it again in HTML mode.
        OpenExternalItem.Visibility = BarItemVisibility.Always
        sourceText = content
        isHtml = asHtml
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub QrPreviewForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The Finally block closes the wait form, so it also goes away when loading throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If isHtml = False Then

                ' New Uri throws when the text is not an absolute address. The Catch then reports
                ' the error, and BarCode is skipped, so no QR code is drawn.
                WebView.Source = New Uri(sourceText)
                UrlEdit.EditValue = sourceText
                InfoLabel.Text = sourceText
                SourceMemo.Visible = False
            Else
                SourceMemo.Text = sourceText

                AppHelper.LoadHtmlIntoWebView(WebView, sourceText)

                UrlEdit.Visible = False
                InfoLabel.Visible = False
                OpenExternalItem.Visibility = BarItemVisibility.Never
            End If
            BarCode()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("bbs" + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
        ' This sits outside the Try, so the form is translated even when loading fails.
        TranslationModule.TranslateForm(Me, Nothing, Nothing)

    End Sub

    Private Sub OpenExternalItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenExternalItem.ItemClick
        Process.Start(sourceText)
    End Sub
    Private Sub BarCode()
        Try
            ' The QR payload is the UTF-8 bytes of the current text, for example "abc" becomes 3
            ' bytes.
            QrCodeControl.BinaryData = System.Text.Encoding.UTF8.GetBytes(sourceText)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("UsW " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SourceMemo_Validated(sender As Object, e As EventArgs) Handles SourceMemo.Validated
        Try
            ' VB's And evaluates both operands, so CodeChars(7) is read even when the first test
            ' is false. When both tests hold, the edit is refused, and the previous text, view and
            ' QR code stay as they were.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "Special" Then
                XtraMessageBox.Show(TranslationModule.Translate("SysAdmin menonaktifkan then ini | Hubungi Sys.Admin"), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The new text replaces sourceText, so later saves and opens use the edited
                ' version.
                sourceText = SourceMemo.Text
                AppHelper.LoadHtmlIntoWebView(WebView, sourceText)
                BarCode()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("FlO Is" + ex.Message.ToString, 10000)
        End Try
    End Sub
    Public Shared Function ImageToBytes(ByVal ImageFile As Image) As Byte()
        Dim converter As ImageConverter = New ImageConverter()
        ' ImageConverter produces the image's encoded bytes as a Byte array.
        Return DirectCast(converter.ConvertTo(ImageFile, GetType(Byte())), Byte())
    End Function
    Private Sub InfoLabel_HyperlinkClick(sender As Object, e As DevExpress.Utils.HyperlinkClickEventArgs) Handles InfoLabel.HyperlinkClick
    End Sub

    Private Sub OpenLink(sender As Object, e As EventArgs) Handles InfoLabel.DoubleClick
        ' In URL mode the label holds the address set in Load.
        Process.Start(InfoLabel.Text)
    End Sub

    Private Sub ActionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ActionItem.ItemClick
        ReportHelper.ShowControlPreview(Me, String.Empty)
    End Sub
    Private Sub SaveQrImage(sender As Object, e As ItemClickEventArgs) Handles ExportImageItem.ItemClick
        Try
            Dim gambar As Image
            Dim fileName As String = AppHelper.ShowSaveFileDialog("triandiq", String.Empty)
            ' An empty file name skips the export.
            If fileName.Length > 0 Then
                gambar = QrCodeControl.ExportToImage()
                Try
                    gambar.Save(fileName)
                Finally
                    ' Disposing in Finally frees the exported image even when Save throws.
                    gambar.Dispose()
                End Try
                GridHelper.ShowWarningNotice("janji_qrzz " & fileName & "knbwzz")
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("UbW gic" + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenNewWindow(sender As Object, e As ItemClickEventArgs) Handles NewWindowItem.ItemClick
        Try
            ' A new window is created only when ActivateOwnedForm returns False.
            If FormLauncher.ActivateOwnedForm(Me, "cfa_Browser") = False Then
                Dim wc As DocumentEditorForm = New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, String.Empty, String.Empty, "SaveHomeState|Browser", 0, htmlContent)
                Me.AddOwnedForm(wc)
                wc.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            Dim html As String = String.Empty
            html = AppHelper.ShowSaveFileDialog("html", String.Empty)

            If html.Length > 0 Then
                ' The helper receives the current sourceText and the chosen path, and the
                ' resulting file is opened afterwards.
                GridHelper.SaveHtmlAsPdf(sourceText, html)

                AppHelper.OpenFileWithSplash(html)


            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("KahW IIs" + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
