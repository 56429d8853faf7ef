''' <summary>
''' Converts a string by first folding some characters into canonical forms with
''' NormalizeCharacters, then scanning the result left to right and appending a mapped string for
''' each character or character pair. Every label and output comes from CallerVerifier.GetString2 by
''' an integer key. Some rules look ahead one character, and some look ahead two, to choose the
''' output. Even so, at most one following character is consumed per step. Two rules also look back
''' one character. Characters without a rule are copied unchanged. Both methods are Shared and keep
''' no state between calls.
''' </summary>
Public NotInheritable Class CharacterMapper

    ''' <summary>
    ''' Returns the converted text. An empty input gives an empty string because the loop body never
    ''' runs. A Nothing input fails inside NormalizeCharacters at its ToCharArray call.
    ''' </summary>
    Public Shared Function ConvertWithLookahead(ByVal input As String) As String
        ' The characters read here come from the normalized string, but the loop bound and every
        ' lookahead check use input.Length. Each replacement in NormalizeCharacters therefore has
        ' to be exactly one character long, or the indices stop lining up with chars.
        Dim chars As Char() = NormalizeCharacters(input).ToCharArray()
        ' Each append creates a new String, so the cost grows with the square of the output length
        ' on long input.
        Dim result As String = String.Empty
        ' Some Case blocks add 1 to i. In a VB For loop that change persists, so the extra step
        ' plus the Next step skips a consumed second character.
        For i As Integer = 0 To input.Length - 1
            Dim current As String = chars(i).ToString()
            ' Select Case tests its labels top to bottom, calling GetString2 for each one until a
            ' label matches. It runs only the first matching branch, so if two keys ever produced
            ' the same text, the later Case could never be reached.
            Select Case current
                ' This is the first of four blocks with one shape. A second character of key
                ' -1144187341 forms a pair. For -1144186928, a third character picks between two
                ' pair outputs. Any other second character, or the end of input, maps this
                ' character alone.
                Case CallerVerifier.GetString2(-1144187045)
                    ' This bounds check confirms that a following character exists. At the last
                    ' position the character falls through to its single mapping.
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        Select Case nextChar
                            ' The pair is emitted directly, with no third-character test.
                            Case CallerVerifier.GetString2(-1144187341)
                                result &= CallerVerifier.GetString2(-1144143842)
                                ' Consumes the second character: i moves onto it here, and the For
                                ' step then moves past it.
                                i += 1
                            ' This second character is the one that triggers a look at the
                            ' character after it.
                            Case CallerVerifier.GetString2(-1144186928)
                                ' When the pair ends the input, there is no third character. The
                                ' pair then gets the same output as when the third character is in
                                ' the list below.
                                If i + 2 <= input.Length - 1 Then
                                    Dim thirdChar As String = chars(i + 2).ToString()
                                    Select Case thirdChar
                                        ' The same fifteen keys appear in all six three-character
                                        ' checks. The third character is only inspected, never
                                        ' consumed, so it is converted on the next pass by its own
                                        ' Case.
                                        Case CallerVerifier.GetString2(-1144187278), CallerVerifier.GetString2(-1144187319), CallerVerifier.GetString2(-1144187328),
                                             CallerVerifier.GetString2(-1144187306), CallerVerifier.GetString2(-1144187391), CallerVerifier.GetString2(-1144187368),
                                             CallerVerifier.GetString2(-1144187369), CallerVerifier.GetString2(-1144186933), CallerVerifier.GetString2(-1144187269),
                                             CallerVerifier.GetString2(-1144187297), CallerVerifier.GetString2(-1144187347), CallerVerifier.GetString2(-1144187341),
                                             CallerVerifier.GetString2(-1144186907), CallerVerifier.GetString2(-1144186928), CallerVerifier.GetString2(-1144186956)
                                            ' Worked trace for normalized text A B C, where A is
                                            ' -1144187045, B is -1144186928 and C is -1144187278.
                                            ' At i = 0 this appends -1144143851 and sets i to 1.
                                            ' Next makes i equal 2, and C is then mapped on its
                                            ' own.
                                            result &= CallerVerifier.GetString2(-1144143851)
                                            i += 1
                                        ' A third character outside the list picks the alternate
                                        ' pair output, even one with no Case of its own. The pair
                                        ' is still consumed.
                                        Case Else
                                            result &= CallerVerifier.GetString2(-1144143380)
                                            i += 1
                                    End Select
                                Else
                                    ' The output matches the in-list branch, so the end of input
                                    ' counts like a listed third character.
                                    result &= CallerVerifier.GetString2(-1144143851)
                                    i += 1
                                End If
                            ' No pair is formed. Only this character is emitted, and i is
                            ' unchanged, so the following character is handled by its own Case.
                            Case Else
                                result &= CallerVerifier.GetString2(-1144186476)
                        End Select
                    Else
                        ' This is the last-character case and gives the same output as a
                        ' non-pairing second character.
                        result &= CallerVerifier.GetString2(-1144186476)
                    End If
                ' Same shape as the block above, with its own output keys for each outcome.
                Case CallerVerifier.GetString2(-1144187269)
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        Select Case nextChar
                            Case CallerVerifier.GetString2(-1144187341)
                                result &= CallerVerifier.GetString2(-1144143365)
                                i += 1
                            Case CallerVerifier.GetString2(-1144186928)
                                If i + 2 <= input.Length - 1 Then
                                    Dim thirdChar As String = chars(i + 2).ToString()
                                    Select Case thirdChar
                                        Case CallerVerifier.GetString2(-1144187278), CallerVerifier.GetString2(-1144187319), CallerVerifier.GetString2(-1144187328),
                                             CallerVerifier.GetString2(-1144187306), CallerVerifier.GetString2(-1144187391), CallerVerifier.GetString2(-1144187368),
                                             CallerVerifier.GetString2(-1144187369), CallerVerifier.GetString2(-1144186933), CallerVerifier.GetString2(-1144187269),
                                             CallerVerifier.GetString2(-1144187297), CallerVerifier.GetString2(-1144187347), CallerVerifier.GetString2(-1144187341),
                                             CallerVerifier.GetString2(-1144186907), CallerVerifier.GetString2(-1144186928), CallerVerifier.GetString2(-1144186956)
                                            result &= CallerVerifier.GetString2(-1144143374)
                                            i += 1
                                        Case Else
                                            result &= CallerVerifier.GetString2(-1144143415)
                                            i += 1
                                    End Select
                                Else
                                    result &= CallerVerifier.GetString2(-1144143374)
                                    i += 1
                                End If
                            Case Else
                                result &= CallerVerifier.GetString2(-1144186836)
                        End Select
                    Else
                        result &= CallerVerifier.GetString2(-1144186836)
                    End If
                ' Single-character rule with no lookahead. Its output, -1144189132, is also
                ' produced by the look-behind pair rule for -1144186632.
                Case CallerVerifier.GetString2(-1144187054)
                    result &= CallerVerifier.GetString2(-1144189132)
                ' Its output, -1144186844, is reused by the look-behind pair rule for -1144187368.
                Case CallerVerifier.GetString2(-1144187278)
                    result &= CallerVerifier.GetString2(-1144186844)
                ' This two-character rule has no third-character test. Its four pairing second
                ' characters are -1144187319, -1144187382, -1144186898 and -1144186970.
                Case CallerVerifier.GetString2(-1144187095)
                    ' A following character that matches one of the four cases below forms a pair
                    ' and is consumed. Any other is left for the next iteration, to be converted by
                    ' its own rule, and this character is mapped alone, as at the end of the input.
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        Select Case nextChar
                            Case CallerVerifier.GetString2(-1144187319)
                                result &= CallerVerifier.GetString2(-1144143424)
                                i += 1
                            Case CallerVerifier.GetString2(-1144187382)
                                result &= CallerVerifier.GetString2(-1144143393)
                                i += 1
                            Case CallerVerifier.GetString2(-1144186898)
                                result &= CallerVerifier.GetString2(-1144143402)
                                i += 1
                            Case CallerVerifier.GetString2(-1144186970)
                                result &= CallerVerifier.GetString2(-1144143443)
                                i += 1
                            Case Else
                                result &= CallerVerifier.GetString2(-1144189164)
                        End Select
                    Else
                        result &= CallerVerifier.GetString2(-1144189164)
                    End If
                ' Same pattern as the block above, with the same four second-character
                ' cases.
                Case CallerVerifier.GetString2(-1144187319)
                    ' The same key, -1144187319, appears both as this first character and as a
                    ' pairing second character. A run of two therefore becomes one pair, not two
                    ' singles.
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        Select Case nextChar
                            Case CallerVerifier.GetString2(-1144187319)
                                result &= CallerVerifier.GetString2(-1144143429)
                                i += 1
                            Case CallerVerifier.GetString2(-1144187382)
                                result &= CallerVerifier.GetString2(-1144143438)
                                i += 1
                            Case CallerVerifier.GetString2(-1144186898)
                                result &= CallerVerifier.GetString2(-1144143479)
                                i += 1
                            Case CallerVerifier.GetString2(-1144186970)
                                result &= CallerVerifier.GetString2(-1144143488)
                                i += 1
                            Case Else
                                result &= CallerVerifier.GetString2(-1144186820)
                        End Select
                    Else
                        result &= CallerVerifier.GetString2(-1144186820)
                    End If
                ' Single mappings with no lookahead follow, each appending one output string.
                Case CallerVerifier.GetString2(-1144187104)
                    result &= CallerVerifier.GetString2(-1144189180)
                Case CallerVerifier.GetString2(-1144187328)
                    result &= CallerVerifier.GetString2(-1144210171)
                ' Third block of the shape described for -1144187045, differing only in its output
                ' keys.
                Case CallerVerifier.GetString2(-1144187073)
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        Select Case nextChar
                            Case CallerVerifier.GetString2(-1144187341)
                                result &= CallerVerifier.GetString2(-1144143458)
                                i += 1
                            Case CallerVerifier.GetString2(-1144186928)
                                If i + 2 <= input.Length - 1 Then
                                    Dim thirdChar As String = chars(i + 2).ToString()
                                    Select Case thirdChar
                                        Case CallerVerifier.GetString2(-1144187278), CallerVerifier.GetString2(-1144187319), CallerVerifier.GetString2(-1144187328),
                                             CallerVerifier.GetString2(-1144187306), CallerVerifier.GetString2(-1144187391), CallerVerifier.GetString2(-1144187368),
                                             CallerVerifier.GetString2(-1144187369), CallerVerifier.GetString2(-1144186933), CallerVerifier.GetString2(-1144187269),
                                             CallerVerifier.GetString2(-1144187297), CallerVerifier.GetString2(-1144187347), CallerVerifier.GetString2(-1144187341),
                                             CallerVerifier.GetString2(-1144186907), CallerVerifier.GetString2(-1144186928), CallerVerifier.GetString2(-1144186956)
                                            result &= CallerVerifier.GetString2(-1144143467)
                                            i += 1
                                        Case Else
                                            result &= CallerVerifier.GetString2(-1144143508)
                                            i += 1
                                    End Select
                                Else
                                    result &= CallerVerifier.GetString2(-1144143467)
                                    i += 1
                                End If
                            Case Else
                                result &= CallerVerifier.GetString2(-1144122051)
                        End Select
                    Else
                        result &= CallerVerifier.GetString2(-1144122051)
                    End If
                ' Fourth block of that shape. -1144187297 is also in the third-character list, so
                ' it can steer an earlier pair and still be converted here afterwards.
                Case CallerVerifier.GetString2(-1144187297)
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        Select Case nextChar
                            Case CallerVerifier.GetString2(-1144187341)
                                result &= CallerVerifier.GetString2(-1144143493)
                                i += 1
                            Case CallerVerifier.GetString2(-1144186928)
                                If i + 2 <= input.Length - 1 Then
                                    Dim thirdChar As String = chars(i + 2).ToString()
                                    Select Case thirdChar
                                        Case CallerVerifier.GetString2(-1144187278), CallerVerifier.GetString2(-1144187319), CallerVerifier.GetString2(-1144187328),
                                             CallerVerifier.GetString2(-1144187306), CallerVerifier.GetString2(-1144187391), CallerVerifier.GetString2(-1144187368),
                                             CallerVerifier.GetString2(-1144187369), CallerVerifier.GetString2(-1144186933), CallerVerifier.GetString2(-1144187269),
                                             CallerVerifier.GetString2(-1144187297), CallerVerifier.GetString2(-1144187347), CallerVerifier.GetString2(-1144187341),
                                             CallerVerifier.GetString2(-1144186907), CallerVerifier.GetString2(-1144186928), CallerVerifier.GetString2(-1144186956)
                                            result &= CallerVerifier.GetString2(-1144143502)
                                            i += 1
                                        Case Else
                                            result &= CallerVerifier.GetString2(-1144143543)
                                            i += 1
                                    End Select
                                Else
                                    result &= CallerVerifier.GetString2(-1144143502)
                                    i += 1
                                End If
                            Case Else
                                result &= CallerVerifier.GetString2(-1144186828)
                        End Select
                    Else
                        result &= CallerVerifier.GetString2(-1144186828)
                    End If
                Case CallerVerifier.GetString2(-1144187082)
                    result &= CallerVerifier.GetString2(-1144121859)
                Case CallerVerifier.GetString2(-1144187306)
                    result &= CallerVerifier.GetString2(-1144186868)
                ' Like the three-character blocks, but only -1144186928 pairs. Without it, this
                ' character maps to -1144186524, the same output as the standalone Case for
                ' -1144187117.
                Case CallerVerifier.GetString2(-1144187123)
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        ' A plain comparison replaces Select Case because only one second
                        ' character is accepted.
                        If nextChar = CallerVerifier.GetString2(-1144186928) Then
                            If i + 2 <= input.Length - 1 Then
                                Dim thirdChar As String = chars(i + 2).ToString()
                                Select Case thirdChar
                                    Case CallerVerifier.GetString2(-1144187278), CallerVerifier.GetString2(-1144187319), CallerVerifier.GetString2(-1144187328),
                                         CallerVerifier.GetString2(-1144187306), CallerVerifier.GetString2(-1144187391), CallerVerifier.GetString2(-1144187368),
                                         CallerVerifier.GetString2(-1144187369), CallerVerifier.GetString2(-1144186933), CallerVerifier.GetString2(-1144187269),
                                         CallerVerifier.GetString2(-1144187297), CallerVerifier.GetString2(-1144187347), CallerVerifier.GetString2(-1144187341),
                                         CallerVerifier.GetString2(-1144186907), CallerVerifier.GetString2(-1144186928), CallerVerifier.GetString2(-1144186956)
                                        result &= CallerVerifier.GetString2(-1144143552)
                                        i += 1
                                    Case Else
                                        result &= CallerVerifier.GetString2(-1144143521)
                                        i += 1
                                End Select
                            Else
                                result &= CallerVerifier.GetString2(-1144143552)
                                i += 1
                            End If
                        Else
                            ' A non-pairing next character is left unconsumed for its own Case.
                            result &= CallerVerifier.GetString2(-1144186524)
                        End If
                    Else
                        result &= CallerVerifier.GetString2(-1144186524)
                    End If
                ' Same rule as the block above. The single-character output, -1144186860, matches
                ' the standalone Case for -1144187341, so both inputs converge.
                Case CallerVerifier.GetString2(-1144187347)
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        If nextChar = CallerVerifier.GetString2(-1144186928) Then
                            If i + 2 <= input.Length - 1 Then
                                Dim thirdChar As String = chars(i + 2).ToString()
                                Select Case thirdChar
                                    Case CallerVerifier.GetString2(-1144187278), CallerVerifier.GetString2(-1144187319), CallerVerifier.GetString2(-1144187328),
                                         CallerVerifier.GetString2(-1144187306), CallerVerifier.GetString2(-1144187391), CallerVerifier.GetString2(-1144187368),
                                         CallerVerifier.GetString2(-1144187369), CallerVerifier.GetString2(-1144186933), CallerVerifier.GetString2(-1144187269),
                                         CallerVerifier.GetString2(-1144187297), CallerVerifier.GetString2(-1144187347), CallerVerifier.GetString2(-1144187341),
                                         CallerVerifier.GetString2(-1144186907), CallerVerifier.GetString2(-1144186928), CallerVerifier.GetString2(-1144186956)
                                        result &= CallerVerifier.GetString2(-1144143530)
                                        i += 1
                                    Case Else
                                        result &= CallerVerifier.GetString2(-1144143571)
                                        i += 1
                                End Select
                            Else
                                result &= CallerVerifier.GetString2(-1144143530)
                                i += 1
                            End If
                        Else
                            result &= CallerVerifier.GetString2(-1144186860)
                        End If
                    Else
                        result &= CallerVerifier.GetString2(-1144186860)
                    End If
                Case CallerVerifier.GetString2(-1144187132)
                    result &= CallerVerifier.GetString2(-1144143580)
                Case CallerVerifier.GetString2(-1144187356)
                    result &= CallerVerifier.GetString2(-1144143565)
                ' -1144187117 and -1144187341 are also outputs of NormalizeCharacters. Folded
                ' characters reach these single mappings unless an earlier pair rule already
                ' consumed them as a second character.
                Case CallerVerifier.GetString2(-1144187117)
                    result &= CallerVerifier.GetString2(-1144186524)
                Case CallerVerifier.GetString2(-1144187341)
                    result &= CallerVerifier.GetString2(-1144186860)
                ' Single mappings continue. Each appends exactly one output, and i is not changed.
                Case CallerVerifier.GetString2(-1144186646)
                    result &= CallerVerifier.GetString2(-1144188676)
                Case CallerVerifier.GetString2(-1144187382)
                    result &= CallerVerifier.GetString2(-1144186388)
                Case CallerVerifier.GetString2(-1144186655)
                    result &= CallerVerifier.GetString2(-1144251095)
                Case CallerVerifier.GetString2(-1144187391)
                    result &= CallerVerifier.GetString2(-1144186396)
                Case CallerVerifier.GetString2(-1144186632)
                    ' Pair rule with look-behind when the next character is -1144186884. At index
                    ' 0, or after -1144118488, it emits what the standalone Case for -1144187054
                    ' emits. Elsewhere it emits -1144143606.
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        ' -1144186884 is the only second character that forms a pair in this rule
                        ' and the one below.
                        If nextChar = CallerVerifier.GetString2(-1144186884) Then
                            ' OrElse short-circuits, so chars(i - 1) is never read at i = 0, where
                            ' it would be out of range. The look-behind checks the normalized
                            ' input, not text already produced.
                            If i = 0 OrElse chars(i - 1).ToString() = CallerVerifier.GetString2(-1144118488) Then
                                result &= CallerVerifier.GetString2(-1144189132)
                                i += 1
                            Else
                                ' The pair is consumed in both look-behind outcomes. Only the
                                ' emitted string differs.
                                result &= CallerVerifier.GetString2(-1144143606)
                                i += 1
                            End If
                        Else
                            ' Without -1144186884 next, this character maps alone. The next
                            ' character keeps its own Case.
                            result &= CallerVerifier.GetString2(-1144188684)
                        End If
                    Else
                        result &= CallerVerifier.GetString2(-1144188684)
                    End If
                ' Same look-behind rule. At the start, or after -1144118488, it yields the
                ' standalone output for -1144187278.
                Case CallerVerifier.GetString2(-1144187368)
                    If i + 1 <= input.Length - 1 Then
                        Dim nextChar As String = chars(i + 1).ToString()
                        If nextChar = CallerVerifier.GetString2(-1144186884) Then
                            ' Same short-circuit guard, protecting the index at position 0.
                            If i = 0 OrElse chars(i - 1).ToString() = CallerVerifier.GetString2(-1144118488) Then
                                result &= CallerVerifier.GetString2(-1144186844)
                                i += 1
                            Else
                                result &= CallerVerifier.GetString2(-1144143615)
                                i += 1
                            End If
                        Else
                            result &= CallerVerifier.GetString2(-1144186372)
                        End If
                    Else
                        result &= CallerVerifier.GetString2(-1144186372)
                    End If
                ' Plain single mappings continue to the end of the Select.
                Case CallerVerifier.GetString2(-1144186633)
                    result &= CallerVerifier.GetString2(-1144251394)
                Case CallerVerifier.GetString2(-1144187369)
                    result &= CallerVerifier.GetString2(-1144186380)
                Case CallerVerifier.GetString2(-1144186674)
                    result &= CallerVerifier.GetString2(-1144188740)
                Case CallerVerifier.GetString2(-1144186898)
                    result &= CallerVerifier.GetString2(-1144186444)
                Case CallerVerifier.GetString2(-1144186683)
                    result &= CallerVerifier.GetString2(-1144186500)
                Case CallerVerifier.GetString2(-1144186907)
                    result &= CallerVerifier.GetString2(-1144186428)
                Case CallerVerifier.GetString2(-1144186660)
                    result &= CallerVerifier.GetString2(-1144188724)
                ' Reached when -1144186884 was not consumed as the second half of one of the two
                ' look-behind pairs.
                Case CallerVerifier.GetString2(-1144186884)
                    result &= CallerVerifier.GetString2(-1144186404)
                Case CallerVerifier.GetString2(-1144186709)
                    result &= CallerVerifier.GetString2(-1144188708)
                Case CallerVerifier.GetString2(-1144186933)
                    result &= CallerVerifier.GetString2(-1144186412)
                Case CallerVerifier.GetString2(-1144186718)
                    result &= CallerVerifier.GetString2(-1144186508)
                ' -1144186942 and -1144187060 share one output. Likewise -1144186683 and
                ' -1144186732 both give -1144186500, and -1144186907 and -1144186956 both give
                ' -1144186428.
                Case CallerVerifier.GetString2(-1144186942)
                    result &= CallerVerifier.GetString2(-1144186452)
                Case CallerVerifier.GetString2(-1144187060)
                    result &= CallerVerifier.GetString2(-1144186452)
                Case CallerVerifier.GetString2(-1144186695)
                    result &= CallerVerifier.GetString2(-1144188716)
                Case CallerVerifier.GetString2(-1144186919)
                    result &= CallerVerifier.GetString2(-1144031639)
                Case CallerVerifier.GetString2(-1144186704)
                    result &= CallerVerifier.GetString2(-1144188748)
                ' Standalone mapping for -1144186928, used when it was not consumed as a pair's
                ' second character. NormalizeCharacters folds three other keys into this one.
                Case CallerVerifier.GetString2(-1144186928)
                    result &= CallerVerifier.GetString2(-1144186460)
                Case CallerVerifier.GetString2(-1144186737)
                    result &= CallerVerifier.GetString2(-1144189156)
                Case CallerVerifier.GetString2(-1144186961)
                    result &= CallerVerifier.GetString2(-1144186436)
                Case CallerVerifier.GetString2(-1144186746)
                    result &= CallerVerifier.GetString2(-1144143592)
                Case CallerVerifier.GetString2(-1144186970)
                    result &= CallerVerifier.GetString2(-1144143593)
                Case CallerVerifier.GetString2(-1144186723)
                    result &= CallerVerifier.GetString2(-1144143122)
                Case CallerVerifier.GetString2(-1144186947)
                    result &= CallerVerifier.GetString2(-1144143131)
                Case CallerVerifier.GetString2(-1144186732)
                    result &= CallerVerifier.GetString2(-1144186500)
                Case CallerVerifier.GetString2(-1144186956)
                    result &= CallerVerifier.GetString2(-1144186428)
                ' Characters with no rule are copied unchanged.
                Case Else
                    result &= chars(i).ToString()
            End Select
        Next
        ' Each position of the input contributes either its own mapping or a share of a pair's
        ' mapping.
        Return result
    End Function

    ''' <summary>
    ''' Folds each listed character into one canonical character and copies the rest. Every output
    ''' it can produce is a Case label in ConvertWithLookahead, so folded characters go through the
    ''' same single, pair and three-character rules.
    ''' </summary>
    Private Shared Function NormalizeCharacters(ByVal input As String) As String
        Dim chars As Char() = input.ToCharArray()
        Dim result As String = String.Empty
        ' Each position is mapped in isolation, with no lookahead or look-behind, so the output
        ' keeps the input's order.
        For i As Integer = 0 To input.Length - 1
            Select Case chars(i).ToString()
                ' The targets -1144187045, -1144187269, -1144187073, -1144187297, -1144187123 and
                ' -1144187347 start the multi-character rules, so a folded character can begin a
                ' pair.
                Case CallerVerifier.GetString2(-1144186781)
                    result &= CallerVerifier.GetString2(-1144187045)
                Case CallerVerifier.GetString2(-1144187005)
                    result &= CallerVerifier.GetString2(-1144187269)
                Case CallerVerifier.GetString2(-1144186758)
                    result &= CallerVerifier.GetString2(-1144187073)
                Case CallerVerifier.GetString2(-1144186982)
                    result &= CallerVerifier.GetString2(-1144187297)
                Case CallerVerifier.GetString2(-1144186786)
                    result &= CallerVerifier.GetString2(-1144187123)
                Case CallerVerifier.GetString2(-1144187010)
                    result &= CallerVerifier.GetString2(-1144187347)
                Case CallerVerifier.GetString2(-1144186808)
                    result &= CallerVerifier.GetString2(-1144187117)
                Case CallerVerifier.GetString2(-1144187032)
                    result &= CallerVerifier.GetString2(-1144187341)
                Case CallerVerifier.GetString2(-1144186809)
                    result &= CallerVerifier.GetString2(-1144186704)
                ' Three keys, -1144187033, -1144143108 and -1144143157, fold to -1144186928. After
                ' folding, each one triggers the three-character lookahead exactly as -1144186928
                ' does.
                Case CallerVerifier.GetString2(-1144187033)
                    result &= CallerVerifier.GetString2(-1144186928)
                Case CallerVerifier.GetString2(-1144143108)
                    result &= CallerVerifier.GetString2(-1144186928)
                Case CallerVerifier.GetString2(-1144143157)
                    result &= CallerVerifier.GetString2(-1144186928)
                ' -1144186767 and -1144186795 fold to -1144186683 and -1144186732, which the
                ' converter maps to the same output.
                Case CallerVerifier.GetString2(-1144186767)
                    result &= CallerVerifier.GetString2(-1144186683)
                Case CallerVerifier.GetString2(-1144186991)
                    result &= CallerVerifier.GetString2(-1144186907)
                Case CallerVerifier.GetString2(-1144186795)
                    result &= CallerVerifier.GetString2(-1144186732)
                Case CallerVerifier.GetString2(-1144187019)
                    result &= CallerVerifier.GetString2(-1144186956)
                ' Unlisted characters pass through as they are, including ones the converter
                ' handles directly.
                Case Else
                    result &= chars(i).ToString()
            End Select
        Next
        ' The result has one character per input character only while each folded replacement is a
        ' single character.
        Return result
    End Function
End Class
