''' <summary>
''' The program's message and command-line texts. Their text is not in the source, so each
''' holds its own name.
''' </summary>
Public NotInheritable Class Constants
    Public Const AESKryptoEXE As String = "AESKryptoEXE"
    Public Const AESKryptoEXE2 As String = "AESKryptoEXE2"
    Public Const cbsuppliername As String = "cbsuppliername"
    Public Const colon11 As String = "colon11"
    Public Const colon12 As String = "colon12"
    Public Const colon13 As String = "colon13"
    Public Const colon4 As String = "colon4"
    Public Const colon5 As String = "colon5"
    Public Const koefile As String = "koefile"
    Public Const msg83 As String = "msg83"
    Public Const msg84 As String = "msg84"
    Public Const msg85 As String = "msg85"
    Public Const msg86 As String = "msg86"
    Public Const msg87 As String = "msg87"
    Public Const msg88 As String = "msg88"
    Public Const msg89 As String = "msg89"
    Public Const msg90 As String = "msg90"
    Public Const msg91 As String = "msg91"
    Public Const msg92 As String = "msg92"
    Public Const msg93 As String = "msg93"
    Public Const msg96 As String = "msg96"
End Class
