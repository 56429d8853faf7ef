''' <summary>
''' Stands for another part of the program's hidden string table. Each number comes back as its
''' own text, so equal numbers give equal strings; nothing is decoded.
''' </summary>
Public NotInheritable Class FormIslemleri
    Public Shared Function GetResString(ByVal id As Integer) As String
        Return id.ToString()
    End Function
End Class
