' Counts a successful analysis and shows how many of 20 remain. On load, the count passed to the
' constructor is raised by one and stored through LicenseManager.StoreSecondaryCount, then shown
' as the remainder from 20. Closing the form re-enables AppHost, and one button opens a
' RegistrationForm that this form owns.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public NotInheritable Class CountdownForm

    Dim extraOption As Boolean
    Private scanCount As Integer
    Dim mainOption As Boolean


    Sub New(count As Integer, mainValue As Boolean, Optional extraValue As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        extraOption = extraValue
        mainOption = mainValue
        scanCount = count
    End Sub

    Private Sub CountdownForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            AppHost.Enabled = True
        Catch ex As Exception
            End
        End Try
    End Sub


    Private Sub CountdownForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The count is raised before it is stored and shown, so a passed count of 5 stores 6
            ' and displays 14.
            scanCount = scanCount + 1
            LicenseManager.StoreSecondaryCount(scanCount)
            HintLabel.Text = TranslationModule.Translate("Nombre d'analyses effectuées avec succès")
            SecondHintLabel.Text = TranslationModule.Translate("suite...")
            CountdownLabel.Text = (20 - scanCount).ToString
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form's text is translated even when the steps above fail.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub OpenFormButton_Click(sender As Object, e As EventArgs) Handles OpenFormButton.Click
        Dim frm As New RegistrationForm(True)
        ' Making this form the owner keeps RegistrationForm above it and closes RegistrationForm
        ' along with it.
        Me.AddOwnedForm(frm)
        frm.Show()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
