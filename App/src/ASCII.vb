''' <summary>
''' The control characters that RecordEditForm5's export names by their ASCII mnemonics.
''' </summary>
Public NotInheritable Class ASCII
    Public Const HT As String = ControlChars.Tab
End Class
