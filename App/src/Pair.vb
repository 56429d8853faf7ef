''' <summary>
''' Two values kept together, as TranslateColumnsForm pairs each distinct value with its count.
''' </summary>
Public NotInheritable Class Pair(Of TFirst, TSecond)
    Private ReadOnly _first As TFirst
    Private ReadOnly _second As TSecond

    Public Sub New(first As TFirst, second As TSecond)
        _first = first
        _second = second
    End Sub

    Public Function GetFirst() As TFirst
        Return _first
    End Function

    Public Function GetSecond() As TSecond
        Return _second
    End Function
End Class
