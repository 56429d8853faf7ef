''' <summary>
''' Texts of the extra-settings reader that SettingsForm9 shows. Their text is not in the source,
''' so each holds its own name.
''' </summary>
Public NotInheritable Class ek_ayar_oku_yaz
    Public Const cx As String = "cx"
End Class
