''' <summary>
''' Stands for the program's hidden string table, which is not in the source. Each number comes
''' back as its own text, so equal numbers give equal strings; nothing is decoded.
''' </summary>
Module CallerVerifier
    Public Function GetString2(ByVal id As Integer) As String
        Return id.ToString()
    End Function
End Module
