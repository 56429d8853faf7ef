''' <summary>
''' A progress window that registers itself with ServiceRegistry when loaded and clears that
''' registration when closed.
''' </summary>
Public NotInheritable Class ProgressForm2
    Sub New(ByVal title As String)

        InitializeComponent()

        ' An empty title keeps the designer caption; a Nothing title throws here.
        If title.Length > 0 Then
            Text = title
        End If
    End Sub

    Private Sub ProgressForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetProgressForm2(Me)
        Catch ex As Exception
            ' A registration failure is shown but not rethrown, so the form still opens.
            GridHelper.ShowTimedAlert("Errore" + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ProgressForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ServiceRegistry.SetProgressForm2(Nothing)
    End Sub
End Class
