''' <summary>
''' Shows content in a WebView2 viewer. Load either navigates to the HtmlText address and then
''' replaces wjm with what ReadWebViewResultAsync returns, or renders wjm directly as HTML. The
''' toolbar handlers reuse wjm and arrLink: they open the content externally, pass it to a
''' DocumentEditorForm, or save it as PDF.
''' </summary>
Public NotInheritable Class PageViewerForm
    Private hasFile As Boolean
    Private arrLink As String = String.Empty
    Private wjm As String


    Sub New(ByVal filem As String, Optional ByVal isDevWeb As Boolean = False, Optional ByVal aw As Integer = 890, Optional ByVal ah As Integer = 700, Optional ByVal atext As String = "")

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        hasFile = isDevWeb
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        wjm = filem

        ' aw and ah (default 890 and 700) go to RestoreFormBounds, and the caption is replaced
        ' only when atext is non-empty.
        Call FormLauncher.RestoreFormBounds(Me, aw, ah)

        If atext.Length > 0 Then
            Text = atext
        End If
    End Sub


    Private Async Sub PageViewerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If hasFile Then
                ' arrLink is set before the Uri is built, so it stays non-empty even if parsing
                ' throws; in the HTML branch it stays empty.
                arrLink = Me.HtmlText
                'WebView2 控件

                Me.webViewer.Source = New Uri(arrLink)
                wjm = Await AppHelper.ReadWebViewResultAsync(webViewer)
            Else
                AppHelper.LoadHtmlIntoWebView(webViewer, wjm)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("打开文件出错：" & ex.Message.ToString, 10000)
        Finally
            ' Translating in Finally covers the form whether or not loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub bbtCalendeduedate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtCalendeduedate.ItemClick
        Try
            ' An empty arrLink means the HTML branch ran, so wjm's text goes to the default editor
            ' instead.
            If arrLink.Length > 0 Then
                System.Diagnostics.Process.Start(arrLink)
            Else
                AppHelper.OpenTextInDefaultEditor(wjm)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("打开文件出错：" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub bbtShowAttachment_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtShowAttachment.ItemClick
        Try
            ' A new editor is created only when ActivateOwnedForm returns False for "UploadFile".
            If FormLauncher.ActivateOwnedForm(Me, "UploadFile") = False Then
                Dim frm As DocumentEditorForm = New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, String.Empty, String.Empty, "blank.pdf", 0, wjm)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub bbtEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtEmail.ItemClick
        Try
            Dim zipFile As String = String.Empty

            zipFile = AppHelper.ShowSaveFileDialog("另存为", String.Empty)
            ' Nothing is written when the save dialog returns an empty path.
            If zipFile.Length > 0 Then
                GridHelper.SaveHtmlAsPdf(wjm, zipFile)

                AppHelper.OpenFileWithSplash(zipFile)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("文件压缩出错：" & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
