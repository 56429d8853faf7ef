''' <summary>
''' The folder separator TransferForm ends its local work folder with.
''' </summary>
Public NotInheritable Class bggach
    Public Shared ReadOnly allDirectory As String = IO.Path.DirectorySeparatorChar.ToString()
End Class
