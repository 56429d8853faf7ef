''' <summary>
''' The import file kinds DateRangeFilterForm3 checks a file against: each has its extension and a caption.
''' The type is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class FileType
    Public Shared ReadOnly CSV As New FileType(".csv", "CSV")
    Public Shared ReadOnly XLS As New FileType(".xls", "XLS")
    Public Shared ReadOnly XLSX As New FileType(".xlsx", "XLSX")

    Public ReadOnly Property Extension As String
    Public ReadOnly Property Caption As String

    Private Sub New(extension As String, caption As String)
        Me.Extension = extension
        Me.Caption = caption
    End Sub
End Class
