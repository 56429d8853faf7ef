''' <summary>
''' Cannot be inherited; handles its base class's Load event with an empty handler that runs no
''' code.
''' </summary>
Public NotInheritable Class PdfViewerForm

    Private Sub PdfViewerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
