''' <summary>
''' The button panel that MainForm2 opens for a record. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class DetailForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal fontSize As Object, ByVal formWidth As Object, ByVal formHeight As Object, ByVal showIcons As Object, ByVal imageKey As Object, ByVal toolTip As Object, ByVal groupName As Object, ByVal recordId As Object)
        Name = NameOf(DetailForm2)
        Text = NameOf(DetailForm2)
    End Sub
End Class
