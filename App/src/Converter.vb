''' <summary>
''' The culture the program's string resources are read in; Nothing reads them in the current UI
''' culture.
''' </summary>
Public NotInheritable Class Converter
    Public Shared Property CultureInfo As Global.System.Globalization.CultureInfo
End Class
