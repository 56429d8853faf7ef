' Shows HTML text in an embedded browser, either the text passed in or, when the flag is set, text
' downloaded as UTF-8 from the given path. The constructor fills two fields that the three toolbar
' handlers read: one opens the source externally, one opens an owned editor on the text, and one
' saves the text as a PDF. Each handler catches its exceptions and shows them as a 10-second alert
' instead of throwing.
Imports DevExpress.XtraEditors
Imports System.Net
Imports System.Text

Partial Public NotInheritable Class SourceViewForm
    ''' <summary>
    ''' Stays empty unless the constructor downloaded, and View uses its length to choose between
    ''' launching the path and opening the text.
    ''' </summary>
    Private SuRuta As String = String.Empty
    Private SuContenido As String

    ''' <summary>
    ''' Visualiza un archivo que se encuentre en alguna ruta, o que ya sea un contenido de xml 
    ''' </summary>
    ''' <param name="contenido"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal contenido As String, Optional dato As Boolean = False, Optional AN As Integer = 890, Optional Alto As Integer = 700, Optional Titulo As String = "")
        InitializeComponent()

        ' With dato True, contenido is taken as a location and replaced by the downloaded text,
        ' and a failed download throws out of the constructor.
        If dato Then
            SuRuta = contenido
            Dim client As New WebClient()
            client.Encoding = Encoding.UTF8
            contenido = client.DownloadString(SuRuta)
        End If
        SuContenido = contenido

        AppHelper.LoadHtmlIntoBrowser(Browser, contenido)

        ' Width and height are narrowed to Short, so a value above 32767 overflows CShort and
        ' throws.
        FormLauncher.RestoreFormBounds(Me, CShort(AN), CShort(Alto))

        ' An empty title keeps the existing caption.
        If Titulo.Length > 0 Then
            Me.Text = Titulo
        End If
    End Sub


    Private Sub SourceViewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Sub

    Private Sub View(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenButton.ItemClick
        Try
            If SuRuta.Length > 0 Then
                System.Diagnostics.Process.Start(SuRuta)
            Else
                AppHelper.OpenTextInDefaultEditor(SuContenido)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ModDat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ViewButton.ItemClick
        Try
            ' A new editor is created and owned by this form only when the lookup returns False.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = False Then
                Dim ret As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, String.Empty, String.Empty, CallerVerifier.GetString2(-1144101327), 0, SuContenido)
                Me.AddOwnedForm(ret)
                ret.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub VerxML(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        Try
            Dim f As String = String.Empty
            f = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1144150869), String.Empty)
            ' Nothing is saved or opened when the dialog returns an empty name.
            If f.Length > 0 Then
                GridHelper.SaveHtmlAsPdf(SuContenido, f)
                AppHelper.OpenFileWithSplash(f)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143582340) & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
