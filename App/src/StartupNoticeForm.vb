''' <summary>
''' Displays the HTML passed to the constructor in an embedded browser and translates the form when
''' it loads. On close, it saves a setting set to False if the checkbox is ticked.
''' </summary>
Public NotInheritable Class StartupNoticeForm
    Sub New(data As String)

        ' This call is required by the designer.
        InitializeComponent()
        AppHelper.LoadHtmlIntoBrowser(Me.WebBrowser1, data)
    End Sub

    Private Sub StartupNoticeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TranslationModule.TranslateForm(Me, Nothing, Nothing)

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Any error while saving the setting is ignored, and Finally closes the form either way.
        Try
            If DontShowAgainCheck.Checked Then
                DataAccess.SettingsKey.SetValue("mostrar_alert_venta", False)
            End If
        Catch ex As Exception
        Finally
            Me.Close()
        End Try

    End Sub


End Class
