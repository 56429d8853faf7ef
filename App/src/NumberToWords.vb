''' <summary>
''' Turns a number into words and text into mapped characters, using shared read-only lookup tables
''' throughout. ToWords takes the absolute value, rounds it to two decimals half away from zero,
''' formats it and splits it at a separator. GroupsToWords then handles the whole part and
''' TwoDigitsToWords handles the fraction, and currency words are appended when requested.
''' GroupsToWords reads the whole part in three-digit groups from the right and prepends each
''' group's words, so the text builds up from right to left. SpellOutDigits is independent: it maps
''' each character through MapChar, which uses the parallel SourceChars and TargetChars lists. Each
''' conversion catches its own exceptions and returns fallback text instead of throwing.
''' </summary>
Public NotInheritable Class NumberToWords
    ''' <summary>
    ''' Indexed by a single units digit, 0 to 9. Entry 0 is empty, so a zero units digit adds
    ''' nothing when it is concatenated after a Tens entry.
    ''' </summary>
    Private Shared ReadOnly Units() As String = {String.Empty, CallerVerifier.GetString2(-1144187991), CallerVerifier.GetString2(-1144187974), CallerVerifier.GetString2(-1144188021), CallerVerifier.GetString2(-1144188006), CallerVerifier.GetString2(-1144188061), CallerVerifier.GetString2(-1144188048), CallerVerifier.GetString2(-1144188095), CallerVerifier.GetString2(-1144188080), CallerVerifier.GetString2(-1144188121)}
    ''' <summary>
    ''' Indexed by the units digit, but only at index 3 or 4, and only in the second group from the
    ''' right. Entries 0 and 2 are empty.
    ''' </summary>
    Private Shared ReadOnly Magnitudes() As String = {String.Empty, CallerVerifier.GetString2(-1144188108), String.Empty, CallerVerifier.GetString2(-1144188155), CallerVerifier.GetString2(-1144187670)}
    ''' <summary>
    ''' Indexed by the tens digit. Entry 0 is empty, so the pair "07" yields just Units(7).
    ''' </summary>
    Private Shared ReadOnly Tens() As String = {String.Empty, CallerVerifier.GetString2(-1144187663), CallerVerifier.GetString2(-1144187712), CallerVerifier.GetString2(-1144187733), CallerVerifier.GetString2(-1144187716), CallerVerifier.GetString2(-1144187771), CallerVerifier.GetString2(-1144187794), CallerVerifier.GetString2(-1144187791), CallerVerifier.GetString2(-1144187810), CallerVerifier.GetString2(-1144187865)}
    ''' <summary>
    ''' Indexed by the hundreds digit. Entry 0 is never read, because chunks whose hundreds digit is
    ''' 0 take the other branch in GroupsToWords.
    ''' </summary>
    Private Shared ReadOnly Hundreds() As String = {String.Empty, CallerVerifier.GetString2(-1144187890), CallerVerifier.GetString2(-1144187875), CallerVerifier.GetString2(-1144187424), CallerVerifier.GetString2(-1144187447), CallerVerifier.GetString2(-1144187440), CallerVerifier.GetString2(-1144187457), CallerVerifier.GetString2(-1144187518), CallerVerifier.GetString2(-1144187541), CallerVerifier.GetString2(-1144187524)}
    ''' <summary>
    ''' Indexed by the group number, counting from 1 for the lowest three digits. Entries 0 and 1
    ''' are empty, so the lowest group gets no scale word. A whole part of more than 21 digits
    ''' reaches group 8, which is past the end of the array; the resulting exception is caught in
    ''' GroupsToWords.
    ''' </summary>
    Private Shared ReadOnly Scales() As String = {String.Empty, String.Empty, CallerVerifier.GetString2(-1144187557), CallerVerifier.GetString2(-1144187614), CallerVerifier.GetString2(-1144187645), CallerVerifier.GetString2(-1144187162), CallerVerifier.GetString2(-1144187169), CallerVerifier.GetString2(-1144187256)}
    ''' <summary>
    ''' Parallel to TargetChars: MapChar returns the TargetChars entry at the position where it
    ''' finds the character here. Both lists hold 64 entries, and they must keep the same length and
    ''' order. If an entry repeats, only its first position is ever used, because IndexOf stops at
    ''' the first match.
    ''' </summary>
    Private Shared ReadOnly SourceChars As List(Of String) = New List(Of String)(New String() {
        CallerVerifier.GetString2(-1144187269), CallerVerifier.GetString2(-1144187278), CallerVerifier.GetString2(-1144187319), CallerVerifier.GetString2(-1144187328),
        CallerVerifier.GetString2(-1144187297), CallerVerifier.GetString2(-1144187306), CallerVerifier.GetString2(-1144187347), CallerVerifier.GetString2(-1144187356),
        CallerVerifier.GetString2(-1144187341), CallerVerifier.GetString2(-1144187382), CallerVerifier.GetString2(-1144187391), CallerVerifier.GetString2(-1144187368),
        CallerVerifier.GetString2(-1144187369), CallerVerifier.GetString2(-1144186898), CallerVerifier.GetString2(-1144186907), CallerVerifier.GetString2(-1144186884),
        CallerVerifier.GetString2(-1144186933), CallerVerifier.GetString2(-1144186942), CallerVerifier.GetString2(-1144186919), CallerVerifier.GetString2(-1144186928),
        CallerVerifier.GetString2(-1144186961), CallerVerifier.GetString2(-1144186970), CallerVerifier.GetString2(-1144186947), CallerVerifier.GetString2(-1144186956),
        CallerVerifier.GetString2(-1144187005), CallerVerifier.GetString2(-1144186982), CallerVerifier.GetString2(-1144186991), CallerVerifier.GetString2(-1144187032),
        CallerVerifier.GetString2(-1144187033), CallerVerifier.GetString2(-1144187010), CallerVerifier.GetString2(-1144187019), CallerVerifier.GetString2(-1144187060),
        CallerVerifier.GetString2(-1144187045), CallerVerifier.GetString2(-1144187054), CallerVerifier.GetString2(-1144187095), CallerVerifier.GetString2(-1144187104),
        CallerVerifier.GetString2(-1144187073), CallerVerifier.GetString2(-1144187082), CallerVerifier.GetString2(-1144187123), CallerVerifier.GetString2(-1144187132),
        CallerVerifier.GetString2(-1144187117), CallerVerifier.GetString2(-1144186646), CallerVerifier.GetString2(-1144186655), CallerVerifier.GetString2(-1144186632),
        CallerVerifier.GetString2(-1144186633), CallerVerifier.GetString2(-1144186674), CallerVerifier.GetString2(-1144186683), CallerVerifier.GetString2(-1144186660),
        CallerVerifier.GetString2(-1144186709), CallerVerifier.GetString2(-1144186718), CallerVerifier.GetString2(-1144186695), CallerVerifier.GetString2(-1144186704),
        CallerVerifier.GetString2(-1144186737), CallerVerifier.GetString2(-1144186746), CallerVerifier.GetString2(-1144186723), CallerVerifier.GetString2(-1144186732),
        CallerVerifier.GetString2(-1144186781), CallerVerifier.GetString2(-1144186758), CallerVerifier.GetString2(-1144186767), CallerVerifier.GetString2(-1144186808),
        CallerVerifier.GetString2(-1144186809), CallerVerifier.GetString2(-1144186786), CallerVerifier.GetString2(-1144186795), CallerVerifier.GetString2(-1144186718)})
    ''' <summary>
    ''' Several positions hold the same entry, so different source characters can map to the same
    ''' result.
    ''' </summary>
    Private Shared ReadOnly TargetChars As List(Of String) = New List(Of String)(New String() {
        CallerVerifier.GetString2(-1144186836), CallerVerifier.GetString2(-1144186844), CallerVerifier.GetString2(-1144186820), CallerVerifier.GetString2(-1144210171),
        CallerVerifier.GetString2(-1144186828), CallerVerifier.GetString2(-1144186868), CallerVerifier.GetString2(-1144186876), CallerVerifier.GetString2(-1144186852),
        CallerVerifier.GetString2(-1144186860), CallerVerifier.GetString2(-1144186388), CallerVerifier.GetString2(-1144186396), CallerVerifier.GetString2(-1144186372),
        CallerVerifier.GetString2(-1144186380), CallerVerifier.GetString2(-1144186420), CallerVerifier.GetString2(-1144186428), CallerVerifier.GetString2(-1144186404),
        CallerVerifier.GetString2(-1144186412), CallerVerifier.GetString2(-1144186452), CallerVerifier.GetString2(-1144031639), CallerVerifier.GetString2(-1144186460),
        CallerVerifier.GetString2(-1144186436), CallerVerifier.GetString2(-1144186444), CallerVerifier.GetString2(-1144186484), CallerVerifier.GetString2(-1144186492),
        CallerVerifier.GetString2(-1144186836), CallerVerifier.GetString2(-1144186828), CallerVerifier.GetString2(-1144186428), CallerVerifier.GetString2(-1144186860),
        CallerVerifier.GetString2(-1144186460), CallerVerifier.GetString2(-1144186876), CallerVerifier.GetString2(-1144186492), CallerVerifier.GetString2(-1144186468),
        CallerVerifier.GetString2(-1144186476), CallerVerifier.GetString2(-1144189132), CallerVerifier.GetString2(-1144189164), CallerVerifier.GetString2(-1144189180),
        CallerVerifier.GetString2(-1144122051), CallerVerifier.GetString2(-1144121859), CallerVerifier.GetString2(-1144188692), CallerVerifier.GetString2(-1144186516),
        CallerVerifier.GetString2(-1144186524), CallerVerifier.GetString2(-1144188676), CallerVerifier.GetString2(-1144251095), CallerVerifier.GetString2(-1144188684),
        CallerVerifier.GetString2(-1144251394), CallerVerifier.GetString2(-1144188700), CallerVerifier.GetString2(-1144186500), CallerVerifier.GetString2(-1144188724),
        CallerVerifier.GetString2(-1144188708), CallerVerifier.GetString2(-1144186508), CallerVerifier.GetString2(-1144188716), CallerVerifier.GetString2(-1144188748),
        CallerVerifier.GetString2(-1144189156), CallerVerifier.GetString2(-1144188740), CallerVerifier.GetString2(-1144189172), CallerVerifier.GetString2(-1144188756),
        CallerVerifier.GetString2(-1144186476), CallerVerifier.GetString2(-1144122051), CallerVerifier.GetString2(-1144186500), CallerVerifier.GetString2(-1144186524),
        CallerVerifier.GetString2(-1144188748), CallerVerifier.GetString2(-1144188692), CallerVerifier.GetString2(-1144188756), CallerVerifier.GetString2(-1144186508)})

    ''' <summary>
    ''' Rounding works on the absolute value and the sign is added back at the end. For example,
    ''' 7.125 is exact in binary and rounds away from zero to 7.13. When withCurrency is True,
    ''' currency words follow the whole part and, if there is a nonzero fraction, the fraction as
    ''' well.
    ''' </summary>
    Public Shared Function ToWords(value As Double, withCurrency As Boolean) As String
        Dim formatted As String
        Dim result As String
        ' Zero returns early and never reaches Format. It yields one fixed word, followed by the
        ' same currency word used after a whole part.
        If value = 0 Then
            result = CallerVerifier.GetString2(-1144186548) & IIf(withCurrency, CallerVerifier.GetString2(-1144186541), String.Empty)
        Else
            ' Every comma in the formatted text becomes a period before the separator is searched
            ' for. This means a culture that writes a decimal comma still splits the same way.
            formatted = Format(Math.Round(Math.Abs(value), 2, MidpointRounding.AwayFromZero), CallerVerifier.GetString2(-1144186590)).ToString.Replace(","c, "."c)
            Try
                Dim pos As Integer = formatted.IndexOf(CallerVerifier.GetString2(-1144031885))
                ' If the separator is absent, the whole text goes to GroupsToWords and
                ' withCurrency has no effect in that branch.
                If pos > -1 Then
                    Dim wholePart As String = formatted.Substring(0, pos)
                    ' Everything after the first separator counts as the fraction.
                    Dim fractionPart As String = formatted.Substring(pos + 1, formatted.Length - pos - 1)
                    Dim text As String = GroupsToWords(wholePart) & IIf(withCurrency, CallerVerifier.GetString2(-1144186541), String.Empty)
                    ' A fraction that Convert.ToInt32 reads as zero adds nothing. Text that is not
                    ' numeric throws, and the Catch below handles it. TwoDigitsToWords pads a
                    ' one-digit fraction on the left, so "5" is read as "05". It returns an empty
                    ' string for a fraction of more than two digits. The fraction's currency word
                    ' depends on whether fractionPart equals one specific string.
                    If Convert.ToInt32(fractionPart) > 0 Then text += CallerVerifier.GetString2(-1144186561) & TwoDigitsToWords(fractionPart, True).Trim & IIf(withCurrency, IIf(fractionPart = CallerVerifier.GetString2(-1144186613), CallerVerifier.GetString2(-1144186622), CallerVerifier.GetString2(-1144186603)), String.Empty)
                    result = text
                Else
                    Dim wholePart As String = formatted
                    result = GroupsToWords(wholePart)
                End If
            Catch ex As Exception
                ' Any failure here returns the formatted digits of the absolute value, so the line
                ' below still adds the minus sign.
                result = formatted
            End Try
            ' The test uses the unrounded value, so an input such as -0.001, which rounds to zero,
            ' still gets a leading minus.
            If value < 0 Then result = "-" & result
        End If
        Return result
    End Function

    ''' <summary>
    ''' Pads the digits on the left to a multiple of three. For "12345", the length 5 gives 5 \ 3 =
    ''' 1 and 5 Mod 3 = 2, so one zero is added, making "012345" with groupCount 2. The loop then
    ''' reads "345" as group 1 and "012" as group 2.
    ''' </summary>
    Private Shared Function GroupsToWords(digits As String) As String
        Dim words As String
        Dim group, unitsDigit As Byte
        Dim chunk As String
        Dim hundredsDigit, groupCount, tensDigit As Byte
        Dim scaleWord As String
        Dim pos As Integer
        Dim lastTwo, result As String
        Try
            words = String.Empty
            groupCount = CByte(digits.Length \ 3)
            If digits.Length Mod 3 > 0 Then
                digits = New String("0"c, 3 - digits.Length Mod 3) & digits
                groupCount += 1
            End If
            ' Only an empty string gets here. TwoDigitsToWords pads it to two zeros, and showZero
            ' is True.
            If groupCount = 0 Then
                words = TwoDigitsToWords(digits, True)
            Else
                group = 0
                ' pos walks from the rightmost chunk to the leftmost while group counts up from 1.
                ' This keeps group usable as the index into Scales.
                For pos = groupCount To 1 Step -1
                    group += 1
                    chunk = digits.Substring(pos * 3 - 3, 3)
                    ' A chunk equal to this string adds no words and no scale word, unless it is
                    ' the only group (see the ElseIf below).
                    If chunk <> CallerVerifier.GetString2(-1144186118) Then
                        hundredsDigit = Convert.ToByte(chunk.Substring(0, 1))
                        tensDigit = Convert.ToByte(chunk.Substring(1, 1))
                        unitsDigit = Convert.ToByte(chunk.Substring(2, 1))
                        If hundredsDigit = 0 Then
                            lastTwo = chunk.Substring(1, 2)
                            Select Case lastTwo
                                Case CallerVerifier.GetString2(-1144186128)
                                    words = String.Empty
                                Case CallerVerifier.GetString2(-1144186161)
                                    words = CallerVerifier.GetString2(-1144186147) & Scales(group) & words.Trim
                                Case CallerVerifier.GetString2(-1144186170)
                                    words = CallerVerifier.GetString2(-1144186202) & Scales(group) & words.Trim
                                Case Else
                                    ' In group 2, a units digit of 1 takes a fixed suffix with no
                                    ' Scales entry. Units digits 3 and 4 put the Magnitudes entry
                                    ' before the scale word.
                                    If (group = 2 And unitsDigit = 1) Then
                                        words = Tens(tensDigit) & CallerVerifier.GetString2(-1144186225) & words
                                    ElseIf (group = 2 And (unitsDigit = 3 Or unitsDigit = 4)) Then
                                        words = Tens(tensDigit) & Magnitudes(unitsDigit) & Scales(group) & words.Trim
                                    ElseIf (group > 1 And tensDigit = 0 And unitsDigit = 1) Then
                                        scaleWord = Scales(group)
                                        scaleWord = scaleWord.Substring(0, scaleWord.Length - 2) & CallerVerifier.GetString2(-1144186212)
                                        words = Tens(tensDigit) & Units(unitsDigit) & scaleWord & words.Trim
                                    Else
                                        words = Tens(tensDigit) & Units(unitsDigit) & Scales(group) & words.Trim
                                    End If
                            End Select
                        Else
                            ' With a nonzero hundreds digit, the three branches differ only in the
                            ' joining string between the Hundreds word and the last two digits.
                            ' TwoDigitsToWords is called with showZero False, so a "00" tail adds
                            ' nothing.
                            If (group = 2 And hundredsDigit > 1) Then
                                words = CallerVerifier.GetString2(-1144118488) & Hundreds(hundredsDigit) & CallerVerifier.GetString2(-1144186263) & TwoDigitsToWords(tensDigit.ToString & unitsDigit.ToString, False) & Scales(group) & words.Trim
                            ElseIf (chunk <> CallerVerifier.GetString2(-1144186268)) Then
                                words = CallerVerifier.GetString2(-1144118488) & Hundreds(hundredsDigit) & CallerVerifier.GetString2(-1144186254) & TwoDigitsToWords(tensDigit.ToString & unitsDigit.ToString, False) & Scales(group) & words.Trim
                            Else
                                words = CallerVerifier.GetString2(-1144118488) & Hundreds(hundredsDigit) & IIf(hundredsDigit > 1, CallerVerifier.GetString2(-1144186289), CallerVerifier.GetString2(-1144118488)) & TwoDigitsToWords(tensDigit.ToString & unitsDigit.ToString, False) & Scales(group) & words.Trim
                            End If
                        End If
                    ElseIf groupCount = 1 Then
                        ' Gives a single fixed word when a one-group number matches the skipped
                        ' chunk value.
                        words = CallerVerifier.GetString2(-1144186300)
                    End If
                Next
            End If
            result = words.Trim
        Catch
            ' digits has already been padded here, so a failing input such as "-5" comes back as
            ' "0-5". ToWords passes the whole part without its sign, so a negative amount does not
            ' reach this point.
            result = digits
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Left-pads to two characters, so "7" becomes "07" and yields Tens(0) &amp; Units(7), which is
    ''' just the units word. Input longer than two characters makes the count passed to New String
    ''' negative. That exception, like a non-digit character in Convert.ToByte, ends in an empty
    ''' result.
    ''' </summary>
    Private Shared Function TwoDigitsToWords(digits As String, showZero As Boolean) As String
        Dim result As String
        Try
            digits = New String("0"c, 2 - digits.Length) & digits
            Dim tensDigit As Byte = Convert.ToByte(digits.Substring(0, 1))
            Dim unitsDigit As Byte = Convert.ToByte(digits.Substring(1, 1))
            Select Case digits
                Case CallerVerifier.GetString2(-1144186128)
                    ' showZero decides whether this pair gives a word or nothing. ToWords and the
                    ' empty-input path pass True, while the hundreds branches pass False.
                    result = IIf(showZero, CallerVerifier.GetString2(-1144186548), String.Empty)
                Case CallerVerifier.GetString2(-1144186161)
                    result = CallerVerifier.GetString2(-1144186327)
                Case CallerVerifier.GetString2(-1144186170)
                    result = CallerVerifier.GetString2(-1144186308)
                Case Else
                    ' Any pair other than the two special cases above is just the Tens word
                    ' followed by the Units word.
                    result = Tens(tensDigit) & Units(unitsDigit)
            End Select
        Catch
            result = String.Empty
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Input that is empty or only whitespace returns an empty string. Any other input is mapped
    ''' one character at a time and the pieces are joined in order. Nothing throws a
    ''' NullReferenceException on Trim, which the Catch handles by returning value itself.
    ''' </summary>
    Public Shared Function SpellOutDigits(value As String) As String
        Dim pos As Integer
        Dim result As String
        Try
            If value.Trim.Length = 0 Then
                result = String.Empty
                Exit Try
            End If
            Dim text As String = String.Empty
            For pos = 0 To value.Length - 1
                ' MapChar returns an Object, and += joins it as a string here.
                text += MapChar(value.Substring(pos, 1))
            Next
            result = text
        Catch
            result = value
        End Try
        Return result
    End Function

    ''' <summary>
    ''' This string is tested first, so it is returned unchanged and never reaches the whitespace
    ''' replacement or the table lookup. Any other whitespace character becomes a fixed string.
    ''' </summary>
    Private Shared Function MapChar(ch As String) As Object
        Dim result As Object
        Dim index As Integer
        Try
            If ch = CallerVerifier.GetString2(-1144118488) Then
                result = ch
                Exit Try
            End If
            If ch.Trim.Length = 0 Then
                result = CallerVerifier.GetString2(-1144104199)
                Exit Try
            End If
            ' List(Of String).IndexOf compares with ordinary string equality, so the match is
            ' case-sensitive. Characters not found in SourceChars pass through unchanged.
            index = SourceChars.IndexOf(ch)
            If index > -1 Then
                result = TargetChars(index)
                Exit Try
            Else
                result = ch
            End If
        Catch
            result = ch
        End Try
        Return result
    End Function

End Class
