' On load, the about form is translated, with any load error first shown as a timed alert.
Imports DevExpress.XtraEditors
Public NotInheritable Class AboutForm3
  Private Sub AboutForm3_Load(sender As Object, e As EventArgs) Handles Me.Load
    Try
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      ' Runs in Finally, so the form is translated even after an exception was reported.
      TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Try
  End Sub
End Class
