' Shows a message in a form whose title comes from the second constructor argument, translates the
' form on load, and closes on the close button or the Escape key.
Imports DevExpress.XtraEditors

Public NotInheritable Class MessageDialog
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal msg As String, ByVal f As String)
        InitializeComponent()
        MessageLabel.Text = msg
        Me.Text = f
    End Sub


    Private Sub MessageDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            MessageLabel.[Select]()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form is translated even when selecting the label fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Close()
    End Sub

    Private Sub MessageDialog_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
