' A DevExpress form whose seven navigation elements and nav bar links all route their clicks to
' GridHelper.ShowErrorAlert with identical arguments, so every entry behaves the same way.
Imports DevExpress.XtraNavBar

Public NotInheritable Class NavigationForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles binds each handler to its control's Click event, so no AddHandler calls are needed.
    ''' </summary>
    Private Sub FirstElement_Click(sender As Object, e As EventArgs) Handles FirstElement.Click
        GridHelper.ShowErrorAlert("", 5000)
    End Sub

    Private Sub SecondElement_Click(sender As Object, e As EventArgs) Handles SecondElement.Click
        GridHelper.ShowErrorAlert("", 5000)
    End Sub

    Private Sub ThirdElement_Click(sender As Object, e As EventArgs) Handles ThirdElement.Click
        GridHelper.ShowErrorAlert("", 5000)
    End Sub

    Private Sub FirstSubElement_Click(sender As Object, e As EventArgs) Handles FirstSubElement.Click
        GridHelper.ShowErrorAlert("", 5000)
    End Sub

    ''' <summary>
    ''' Nav bar items raise LinkClicked rather than Click; e is ignored, so which link was clicked
    ''' does not change the alert.
    ''' </summary>
    Private Sub FirstItem_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles FirstItem.LinkClicked
        GridHelper.ShowErrorAlert("", 5000)
    End Sub

    Private Sub SecondItem_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles SecondItem.LinkClicked
        GridHelper.ShowErrorAlert("", 5000)
    End Sub

    Private Sub ThirdItem_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles ThirdItem.LinkClicked
        GridHelper.ShowErrorAlert("", 5000)
    End Sub
End Class
