''' <summary>
''' Holds seven independently settable strings, six numbered lines and a PrintLine, each starting as
''' Nothing; the class cannot be inherited.
''' </summary>
Public NotInheritable Class PrintLines
    Property Line1 As String
    Property Line2 As String
    Property Line3 As String
    Property Line4 As String
    Property Line5 As String
    Property Line6 As String
    Property PrintLine As String
End Class
