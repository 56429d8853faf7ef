''' <summary>
''' The file extensions DocumentEditorForm hands to the save dialog. The module is not in the source: this is
''' the plainest form its callers need.
''' </summary>
Module FileTypes
    Public Const PDF As String = "pdf"
End Module
