''' <summary>
''' The program's hidden string table, which is not in the source: each string stands as its own number,
''' so that equal numbers give equal strings. Nothing is decoded here.
''' </summary>
Friend Module StringLookup
    Public Function cp(ByVal n As Integer) As String
        Return n.ToString()
    End Function
End Module
