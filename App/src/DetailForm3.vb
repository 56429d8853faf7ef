''' <summary>
''' The page that ButtonPickerForm opens. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class DetailForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal pageName As String, ByVal caption As String, ByVal option1 As Boolean, ByVal option2 As Boolean, ByVal option3 As Boolean)
        Name = NameOf(DetailForm3)
        Text = If(String.IsNullOrEmpty(pageName), NameOf(DetailForm3), pageName)
    End Sub
End Class
