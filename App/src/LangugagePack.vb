''' <summary>
''' The SQL texts FolderCreatorForm runs by name. Their text is not in the source, so each holds
''' its own name.
''' </summary>
Public NotInheritable Class LangugagePack
    Public Const SQL_GetAllActiveProfiles As String = "SQL_GetAllActiveProfiles"
End Class
