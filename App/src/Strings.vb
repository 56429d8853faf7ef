''' <summary>
''' The program's numbered texts. Their text is not in the source, so each holds its own name.
''' </summary>
Public NotInheritable Class Strings
    Public Const _17047 As String = "_17047"
    Public Const _21774 As String = "_21774"
    Public Const _22044 As String = "_22044"
    Public Const _22061 As String = "_22061"
    Public Const _22064 As String = "_22064"
    Public Const _22065 As String = "_22065"
    Public Const _22075 As String = "_22075"
    Public Const _22079 As String = "_22079"
    Public Const _22094 As String = "_22094"
    Public Const _22095 As String = "_22095"
    Public Const _22606 As String = "_22606"
End Class
