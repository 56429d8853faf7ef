' Translates the form's controls when it loads, and its first button sends a fixed file name and
' the number 30 to DataAccess.ExecuteNonQueryAndReport, reporting success or the exception message
' in a message box.
Imports DevExpress.XtraEditors

Public NotInheritable Class ButtonsForm

    Private Sub ButtonsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Sub


    Private Sub f_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FirstButton.Click
        Try
            Dim arya As New List(Of String)
            arya.Add("B2023.03.20_Med_0016_minta.pdf")
            DataAccess.ExecuteNonQueryAndReport(arya(0), 30)
            ' Shown only when the call above returns without throwing; any exception skips it and
            ' shows its message instead.
            XtraMessageBox.Show("A fájl sikeresen feltöltve a files.example szerverre!", TranslationModule.Translate("Ok"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ok"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
