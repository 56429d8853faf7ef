''' <summary>
''' Small string helpers for fixed-width fields, joining lists and checking for blanks. Most of them
''' catch any exception and return a fallback (empty string, 0 or False) instead of throwing. The
''' later members only forward to the earlier ones under other names, so changing a core method
''' changes every alias that calls it.
''' </summary>
Public NotInheritable Class TextUtil

    ''' <summary>
    ''' The result is exactly length characters. Longer text keeps its first length characters;
    ''' shorter text is padded with spaces on the right when padRight is True, otherwise on the
    ''' left. For example, ("abc", 5, True) gives "abc  ". A Nothing text or a negative length
    ''' throws inside and yields an empty string.
    ''' </summary>
    Public Shared Function FitToLength _
        ( _
            ByVal text As String, _
            ByVal length As Integer, _
            ByVal padRight As Boolean _
        ) _
        As String

        Dim str As String
        Try
            If text.Length > length Then
                str = text.Substring(0, length)
            Else
                If padRight Then
                    str = text.PadRight(length, " "c)
                Else
                    str = text.PadLeft(length, " "c)
                End If
            End If
        Catch
            str = String.Empty
        End Try

        Return str
    End Function

    ''' <summary>
    ''' Returns the number of split parts minus two. For "a,b,c" with "," the three parts give 1;
    ''' text with no separator gives -1, and Nothing text gives 0.
    ''' </summary>
    Public Shared Function CountInnerParts(ByVal text As String, ByVal separator As String) As Integer
        Try
            Dim a As String() = text.Split(separator)
            Return a.GetUpperBound(0) - 1
        Catch

            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Removes every occurrence of one marker, then of the other. Unlike its neighbours it does not
    ''' catch, so Nothing text throws.
    ''' </summary>
    Public Shared Function RemoveMarkers(ByVal text As String) As String
        Return text.Replace(CallerVerifier.GetString2(-1144185877), String.Empty).Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
    End Function

    ''' <summary>
    ''' Appends each value followed by the separator, then cuts the final separator: {1,2,3} with
    ''' "," builds "1,2,3," and returns "1,2,3". An empty list, a Nothing list or a Nothing
    ''' separator returns an empty string.
    ''' </summary>
    Public Shared Function JoinIntegers(ByVal values As List(Of Integer), ByVal separator As String) As String
        Try
            Dim str As String = String.Empty
            For i As Integer = 0 To values.Count - 1
                str &= values(i) & separator
            Next
            If str.Length > 0 Then str = str.Substring(0, str.Length - separator.Length)
            Return str
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Empty strings still produce separators, so {"", ""} with "," returns ",".
    ''' </summary>
    Public Shared Function JoinStrings(ByVal values As List(Of String), ByVal separator As String) As String
        Try
            Dim str As String = String.Empty
            For i As Integer = 0 To values.Count - 1
                str &= values(i) & separator
            Next
            If str.Length > 0 Then str = str.Substring(0, str.Length - separator.Length)
            Return str
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' True for an empty array. A Nothing array or element throws and is caught as False, so
    ''' Nothing never counts as empty.
    ''' </summary>
    Public Shared Function AreAllEmpty(ByVal values As String()) As Boolean
        Try
            For i As Integer = 0 To values.Length - 1
                If values(i).Length > 0 Then
                    Return False
                End If
            Next
            Return True
        Catch
            Return False
        End Try
    End Function

    ' The names the callers use for the members above.
    Public Shared Function PadField(ByVal text As String, ByVal length As Integer, ByVal padRight As Boolean) As String
        Return FitToLength(text, length, padRight)
    End Function

    Public Shared Function FitToWidth(ByVal text As String, ByVal length As Integer, ByVal padRight As Boolean) As String
        Return FitToLength(text, length, padRight)
    End Function

    ''' <summary>
    ''' Short text is padded, not only cut, because this is FitToLength.
    ''' </summary>
    Public Shared Function Truncate(ByVal text As String, ByVal length As Integer, ByVal padRight As Boolean) As String
        Return FitToLength(text, length, padRight)
    End Function

    ''' <summary>
    ''' Returns CountInnerParts' result, which is one less than the number of separator matches.
    ''' </summary>
    Public Shared Function CountOccurrences(ByVal text As String, ByVal separator As String) As Integer
        Return CountInnerParts(text, separator)
    End Function

    Public Shared Function AreAllBlank(ByVal values As String()) As Boolean
        Return AreAllEmpty(values)
    End Function

    Public Shared Function IsEmpty(ByVal values As String()) As Boolean
        Return AreAllEmpty(values)
    End Function

    Public Shared Function JoinList(ByVal values As List(Of String), ByVal separator As String) As String
        Return JoinStrings(values, separator)
    End Function

    Public Shared Function CleanFieldName(ByVal text As String) As String
        Return RemoveMarkers(text)
    End Function

    Public Shared Function NormalizeFieldName(ByVal text As String) As String
        Return RemoveMarkers(text)
    End Function

End Class
