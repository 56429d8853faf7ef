Imports System.Drawing.Printing
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports Microsoft.Win32

''' <summary>
''' NotInheritable, and apart from QuoteCsvItems and IsValidNineDigitId every member is Shared, so
''' callers reach almost everything through the class name.
''' </summary>
Public NotInheritable Class AppHelper

    Public Shared IsBusy As Boolean = False
    Public Shared LastReportPath As String
    Public Shared LastCheckTicks As Long
    Public Shared LastSyncTime As DateTime
    ''' <summary>
    ''' Grows by ten empty strings on each FillEmptyRows call; nothing in this class clears it, so
    ''' repeated calls keep lengthening it.
    ''' </summary>
    Public Shared EmptyRowBuffer As New List(Of String)
    Public Shared HeaderText As String
    Public Shared AppInfo As String
    Public Shared AboutText As String
    Public Shared HelpText As String
    Public Shared SupportText As String
    Public Shared FooterText As String
    Public Shared BackupPassword As String
    Public Shared IsLicenseValid As Boolean = True
    Public Shared SelectedFilter As String = String.Empty
    Public Shared RetryCount As Integer = 0
    ''' <summary>
    ''' Filled by InitializeConstants with thirteen entries per call and never cleared here, so
    ''' calling that method twice lists every entry twice.
    ''' </summary>
    Public Shared SupportedExtensions As New List(Of String)
    ''' <summary>
    ''' Every character that Path.GetInvalidPathChars reports passes through Regex.Escape, so
    ''' characters with a meaning in a pattern are matched literally, and the escaped run sits
    ''' between two fixed strings. Shared field initializers run in declaration order, which is why
    ''' each pattern string is declared above the Regex that compiles it; swapping them would hand
    ''' Nothing to the Regex constructor.
    ''' </summary>
    Private Shared InvalidPathPattern As String = CallerVerifier.GetString2(-1144133954) & String.Join(String.Empty, Array.ConvertAll(Path.GetInvalidPathChars(), Function(ch As Char) Regex.Escape(ch.ToString()))) & CallerVerifier.GetString2(-1144133964)
    ''' <summary>
    ''' Compiled once, when AppHelper is first touched, and reused by MatchesInvalidPathChars; a
    ''' pattern that could not be parsed would make the first use of any AppHelper member fail with
    ''' a TypeInitializationException.
    ''' </summary>
    Private Shared InvalidPathRegex As Regex = New Regex(InvalidPathPattern, RegexOptions.Compiled)
    ''' <summary>
    ''' Same construction over Path.GetInvalidFileNameChars, a set that also holds the directory
    ''' separators a full path may contain, so this pattern rejects more than the path pattern does.
    ''' </summary>
    Private Shared InvalidFileNamePattern As String = CallerVerifier.GetString2(-1144133954) & String.Join(String.Empty, Array.ConvertAll(Path.GetInvalidFileNameChars(), Function(ch As Char) Regex.Escape(ch.ToString()))) & CallerVerifier.GetString2(-1144133964)
    Private Shared InvalidFileNameRegex As Regex = New Regex(InvalidFileNamePattern, RegexOptions.Compiled)
    ''' <summary>
    ''' Uses the same opening and closing strings that EnsureWrapped adds and RemoveWrapper strips,
    ''' around the escaped invalid path characters; StripInvalidPathChars replaces each match with
    ''' nothing.
    ''' </summary>
    Private Shared WrappedPathPattern As String = CallerVerifier.GetString2(-1144185877) & String.Join(String.Empty, Array.ConvertAll(Path.GetInvalidPathChars(), Function(ch As Char) Regex.Escape(ch.ToString()))) & CallerVerifier.GetString2(-1144186110)
    Private Shared WrappedPathRegex As Regex = New Regex(WrappedPathPattern, RegexOptions.Compiled)
    ''' <summary>
    ''' File-name counterpart of the wrapped path pattern, used by StripInvalidFileNameChars.
    ''' </summary>
    Private Shared WrappedFileNamePattern As String = CallerVerifier.GetString2(-1144185877) & String.Join(String.Empty, Array.ConvertAll(Path.GetInvalidFileNameChars(), Function(ch As Char) Regex.Escape(ch.ToString()))) & CallerVerifier.GetString2(-1144186110)
    Private Shared WrappedFileNameRegex As Regex = New Regex(WrappedFileNamePattern, RegexOptions.Compiled)

    ''' <summary>
    ''' Fills SupportedExtensions, the translated display texts and LicenseManager.ActivationCode in
    ''' one pass. One Try with an empty Catch covers every step, so if the fifth Add throws, the
    ''' remaining extensions and all the text fields after it stay unset and no message appears.
    ''' Code that reads AboutText, HelpText and similar fields needs this to have run first.
    ''' </summary>
    Public Shared Sub InitializeConstants()
        Try
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134014))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144133997))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134046))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134030))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134073))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134064))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134111))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134096))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134143))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144134126))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144133661))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144133641))
            SupportedExtensions.Add(CallerVerifier.GetString2(-1144133672))
            ' Two translated pieces joined by Environment.NewLine, so the activation text always
            ' spans two lines.
            LicenseManager.ActivationCode = TranslationModule.Translate(CallerVerifier.GetString2(-1144133725)) & Environment.NewLine & TranslationModule.Translate(CallerVerifier.GetString2(-1144133384))
            AppInfo = TranslationModule.Translate(CallerVerifier.GetString2(-1144133593))
            AboutText = TranslationModule.Translate(CallerVerifier.GetString2(-1144133260))
            HelpText = TranslationModule.Translate(CallerVerifier.GetString2(-1144133019))
            SupportText = TranslationModule.Translate(CallerVerifier.GetString2(-1144132726))
            ' The footer is two translated parts around a fixed middle string that is not itself
            ' translated.
            FooterText = TranslationModule.Translate(CallerVerifier.GetString2(-1144132385)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1144132118))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the parallel lists MainMenuHelper.QueuedNames and QueuedValues from one registry
    ''' string of semicolon-separated entries, each holding a name, a fixed separator and a value.
    ''' Both lists are cleared first, so a second call replaces their contents instead of appending.
    ''' ResolveAlias and GetPrinterNamesWithExtras read what this leaves behind.
    ''' </summary>
    Public Shared Sub LoadSettingPairs()
        Try
            Dim _regColumns As String

            ' A missing registry value reads as an empty string; splitting that yields one empty
            ' entry, which the length check skips, so both lists end up empty.
            _regColumns = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132241), String.Empty)

            ' Cleared before parsing starts, so if parsing fails part way the lists hold only the
            ' entries read before the failure.
            MainMenuHelper.QueuedNames.Clear()
            MainMenuHelper.QueuedValues.Clear()

            Dim _arr As New List(Of String)
            _arr = _regColumns.Split(";"c).ToList()

            For _i = 0 To _arr.Count - 1

                ' Empty entries, such as the one a trailing semicolon produces, are skipped.
                If _arr(_i).Length > 0 Then
                    Dim _pos = _arr(_i).IndexOf(CallerVerifier.GetString2(-1144132237))

                    ' An entry without the separator is dropped from both lists, so the two lists
                    ' always grow together and stay index-aligned, which ResolveAlias relies on.
                    If _pos > -1 Then
                        Dim _name = _arr(_i).Substring(0, _pos)
                        ' The value starts two characters past where the separator begins. For a
                        ' seven-character entry whose separator is found at index 3, the name is
                        ' characters 0 to 2 and the value is the last two characters (7 − 3 − 2 =
                        ' 2). If the separator begins on the entry's last character, the length
                        ' becomes negative, Substring throws, and the Catch ends the loop with
                        ' only the earlier entries kept.
                        Dim _desc = _arr(_i).Substring(_pos + 2, _arr(_i).Length - _pos - 2)

                        MainMenuHelper.QueuedNames.Add(_name)
                        MainMenuHelper.QueuedValues.Add(_desc)
                    End If
                End If

            Next

        Catch ex As Exception
            ' Any failure, including the one above, is reported as a timed alert carrying the
            ' exception text.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028205) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a name to its stored value through the lists LoadSettingPairs builds. List.IndexOf uses
    ''' ordinary case-sensitive string equality and returns the first hit, so with duplicate names
    ''' the earliest entry wins. An unknown name, or an index the value list lacks, gives back the
    ''' input unchanged.
    ''' </summary>
    Public Shared Function ResolveAlias(name As String) As String
        Try
            Dim _pos As Integer

            _pos = MainMenuHelper.QueuedNames.IndexOf(name)

            If _pos > -1 Then
                Return MainMenuHelper.QueuedValues(_pos)
            Else
                Return name
            End If

        Catch
            Return name
        End Try
    End Function

    ''' <summary>
    ''' Appends a diagnostics block to MainMenuHelper.LastResult: a row of twenty dashes, the
    ''' application version with the last message, the server address, two registry settings,
    ''' DataAccess2.ExtraConnectionString, the user name, another dash row and the current time. The
    ''' Finally block writes the whole accumulated LastResult, including anything appended earlier
    ''' such as the HandleDuplicateInstance markers, to a fixed file under Application.StartupPath,
    ''' overwriting it each time. Because the write sits in Finally, a partly built report is still
    ''' saved when a step throws.
    ''' </summary>
    Public Shared Sub WriteDiagnosticsReport()
        Try
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & New String("-"c, 20) & CallerVerifier.GetString2(-1144108132)
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & My.Application.Info.Version.ToString() & CallerVerifier.GetString2(-1144104199) & MainMenuHelper.LastMessage & CallerVerifier.GetString2(-1144108132)
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & CallerVerifier.GetString2(-1144132278) & MainMenuHelper.ServerAddress & CallerVerifier.GetString2(-1144108132)
            ' SettingsKey.GetValue falls back to an empty string when the setting is missing, so
            ' an absent value leaves an empty slot instead of failing.
            MainMenuHelper.LastResult += CallerVerifier.GetString2(-1144132262) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty) & CallerVerifier.GetString2(-1144108132)
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & CallerVerifier.GetString2(-1144132291) & DataAccess2.ExtraConnectionString & CallerVerifier.GetString2(-1144108132)
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & CallerVerifier.GetString2(-1144132339) & MainMenuHelper.UserName & CallerVerifier.GetString2(-1144108132)
            MainMenuHelper.LastResult += CallerVerifier.GetString2(-1144132330) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty) & CallerVerifier.GetString2(-1144108132)
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & New String("-"c, 20) & CallerVerifier.GetString2(-1144108132)
            ' The timestamp uses the current culture's default date and time format.
            MainMenuHelper.LastResult += Now.ToString()
        Catch
        Finally
            ' Written as raw bytes in code page 1253 through WriteBytesWithCodePage, which shows
            ' its own message box if the file cannot be written.
            WriteBytesWithCodePage(CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1144131868)), MainMenuHelper.LastResult, 1253)
        End Try
    End Sub

    ''' <summary>
    ''' Ends the application when another process with the same name is already running.
    ''' GetProcessesByName also returns the current process, so a count above one means at least one
    ''' other copy exists.
    ''' </summary>
    Public Shared Sub HandleDuplicateInstance()
        ' Appended before the check, so the report written on a duplicate start shows that the
        ' check ran.
        MainMenuHelper.LastResult += CallerVerifier.GetString2(-1144131903)

        If Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName).Length > 1 Then
            MainMenuHelper.LastResult += CallerVerifier.GetString2(-1144131912)

            ' The report is written before ShutdownApplication because that call ends the process,
            ' and code after it is normally not reached.
            WriteDiagnosticsReport()
            ShutdownApplication()
        End If

    End Sub

    ''' <summary>
    ''' Shuts the application down in stages, each in its own Try, so a failure in one stage does
    ''' not stop the next. The license status is refreshed first, then the caller identifier is
    ''' disposed, the other forms are closed, and several exit calls follow, each one a fallback in
    ''' case the one before it throws.
    ''' </summary>
    Public Shared Sub ShutdownApplication()
        Try
            RefreshLicenseStatus()

            ' If CallerIdentifier is already Nothing, Dispose throws, the assignment is skipped
            ' and the empty Catch absorbs the exception.
            MainMenuHelper.CallerIdentifier.Dispose()
            MainMenuHelper.CallerIdentifier = Nothing

        Catch ex As Exception
        End Try

        Try

            ' Counts down because Close removes a form from OpenForms; counting up would shift
            ' later forms into indexes already passed and skip them. The form held in
            ' My.Forms.m_AppHost is skipped here.
            For _i = My.Application.OpenForms.Count - 1 To 0 Step -1
                If My.Application.OpenForms(_i) IsNot My.Forms.m_AppHost Then My.Application.OpenForms(_i).Close()
            Next

        Catch ex As Exception
        End Try

        Try
            ' Application.Exit asks every message loop to end; it does not by itself stop the
            ' process.
            Application.Exit()
        Catch ex As Exception
        End Try

        Try
            ' Environment.Exit ends the process with exit code 0, so the blocks below run only if
            ' this call throws.
            Environment.Exit(0)
        Catch ex As Exception
        End Try

        Try
            My.Forms.AppHost.Close()
        Catch ex As Exception
        End Try

        Try
            End
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Sends one command through DataAccess2 and records a deactivation for
    ''' FormLauncher.ServerName, but only when MainMenuHelper.RetryCount is not zero. Every failure
    ''' is swallowed, so shutdown continues whatever the database does.
    ''' </summary>
    Public Shared Sub RefreshLicenseStatus()
        Try

            If MainMenuHelper.RetryCount = 0 Then Return

            ' The command text takes one of two fixed fragments depending on DataAccess.IsDirty,
            ' followed by the retry count. IIf evaluates both fragments before choosing, which has
            ' no side effect here because both are plain strings.
            Dim sParam As String = CallerVerifier.GetString2(-1144131996) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144132016) & MainMenuHelper.RetryCount.ToString() & CallerVerifier.GetString2(-1144100262)

            ' Runs with an empty second argument and the numbers 0 and 5; the result is not
            ' inspected.
            DataAccess2.ExecuteNonQueryWithProgress(sParam, String.Empty, 0, 5)
            LicenseManager.RecordDeactivation(FormLauncher.ServerName, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Appends ten empty strings to EmptyRowBuffer on each call without clearing it, so two calls
    ''' leave twenty.
    ''' </summary>
    Public Shared Sub FillEmptyRows()
        For _i = 1 To 10
            EmptyRowBuffer.Add(String.Empty)
        Next
    End Sub

    ''' <summary>
    ''' Returns 0 for DBNull or an empty string and otherwise hands back the same object
    ''' unconverted: the text "12" comes back as the string "12". The return type is Object because
    ''' no As clause is given.
    ''' </summary>
    Public Shared Function ToZeroIfEmpty(value As Object)
        If IsDBNull(value) Then
            Return 0
        ElseIf value = String.Empty Then
            Return 0
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' Reads a date purely by position: year from characters 0 to 3, month from 5 and 6, day from 8
    ''' and 9. Characters 4 and 7 are never examined, so any separator works, and anything past
    ''' index 9 is ignored. Empty text gives DateTime.MinValue, and so do Nothing, shorter text,
    ''' non-digits or an impossible month or day, through the Catch, so callers cannot tell empty
    ''' input from bad input.
    ''' </summary>
    Public Shared Function ParseIsoDate(dateText As String) As DateTime
        Try

            If dateText.Length > 0 Then

                ' The time part is always midnight.
                Return New DateTime(CInt(dateText.Substring(0, 4)), CInt(dateText.Substring(5, 2)), CInt(dateText.Substring(8, 2)), 0, 0, 0)

            Else

                Return DateTime.MinValue

            End If

        Catch
            Return DateTime.MinValue
        End Try
    End Function

    ''' <summary>
    ''' Surrounds the text with a fixed opening and closing string only when DataAccess.IsDirty is
    ''' set; otherwise the text is returned as given.
    ''' </summary>
    Public Shared Function WrapWithMarkers(text As String) As String
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1144132060) & text & CallerVerifier.GetString2(-1144100262)
        Else
            Return text
        End If

    End Function

    ''' <summary>
    ''' Rearranges ten positional characters. With input "AA?BB?CCCC", where ? stands for any
    ''' character, the result is BB, the fixed separator, AA, the separator again and CCCC. The
    ''' original separators are dropped, anything after index 9 is discarded, and text shorter than
    ''' ten characters makes Substring throw, so the Catch returns an empty string.
    ''' </summary>
    Public Shared Function SwapDayMonthFormat(dateText As String) As String
        Try

            If dateText.Length > 0 Then

                Return dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(0, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(6, 4)

            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Wraps the rearranged date in one of two quote strings chosen by DataAccess.IsDirty. Input
    ''' that SwapDayMonthFormat cannot handle still produces the quotes, with nothing between them.
    ''' </summary>
    Public Shared Function FormatQuotedDate(dateText As String) As String
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1144101247) & SwapDayMonthFormat(dateText) & CallerVerifier.GetString2(-1144101247)
        Else
            Return CallerVerifier.GetString2(-1144074046) & SwapDayMonthFormat(dateText) & CallerVerifier.GetString2(-1144074046)
        End If
    End Function

    ''' <summary>
    ''' Returns one of two fixed literals depending on DataAccess.IsDirty.
    ''' </summary>
    Public Shared Function GetBooleanLiteral() As String
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1144210171)
        Else
            Return CallerVerifier.GetString2(-1144132088)
        End If

    End Function

    ''' <summary>
    ''' Same rearrangement as SwapDayMonthFormat, but everything from index 10 on is kept. A
    ''' 19-character value comes back as the ten rearranged characters, rebuilt with new separators,
    ''' followed by its last nine characters untouched. Text of exactly ten characters gets an empty
    ''' tail; text of one to nine characters throws and yields an empty string.
    ''' </summary>
    Public Shared Function ReformatDateTimeString(dateText As String) As String
        Try

            If dateText.Length > 0 Then

                Return dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(0, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(6, 4) & dateText.Substring(10, dateText.Length - 10)

            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Handles the length cases explicitly rather than through an exception: more than ten
    ''' characters keeps the tail, exactly ten returns the date part only, and anything shorter,
    ''' including empty, returns an empty string. For ten or more characters the output matches
    ''' ReformatDateTimeString.
    ''' </summary>
    Public Shared Function ReformatDateWithOptionalTime(dateText As String) As String
        Try

            If dateText.Length > 10 Then

                Return dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(0, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(6, 4) & dateText.Substring(10, dateText.Length - 10)

            ElseIf dateText.Length = 10 Then
                Return dateText.Substring(3, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(0, 2) & CallerVerifier.GetString2(-1144025380) & dateText.Substring(6, 4)

            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Dispatches on DataAccess.IsDirty to QuoteWithSuffix with no suffix or to QuoteValue, which
    ''' produce the same two outputs FormatQuotedDate builds for the same input.
    ''' </summary>
    Public Shared Function FormatValueForQuery(dateText As String) As String
        If DataAccess.IsDirty Then
            Return QuoteWithSuffix(dateText, String.Empty)
        Else
            Return QuoteValue(dateText)
        End If
    End Function

    ''' <summary>
    ''' Always uses the first quote style, whatever DataAccess.IsDirty says, and places the suffix
    ''' inside the closing quote. FormatQuotedIdentifier and AppendQuotedField reuse it, so their
    ''' values also pass through SwapDayMonthFormat.
    ''' </summary>
    Public Shared Function QuoteWithSuffix(dateText As String, suffix As String) As String
        Return CallerVerifier.GetString2(-1144101247) & SwapDayMonthFormat(dateText) & suffix & CallerVerifier.GetString2(-1144101247)
    End Function

    ''' <summary>
    ''' Second quote style without the flag check; an input that cannot be rearranged gives an empty
    ''' quoted value.
    ''' </summary>
    Public Shared Function QuoteValue(dateText As String) As String
        Return CallerVerifier.GetString2(-1144074046) & SwapDayMonthFormat(dateText) & CallerVerifier.GetString2(-1144074046)
    End Function

    ''' <summary>
    ''' Turns every '#' (character 35) into an apostrophe (character 39); a Nothing text makes
    ''' Replace fail, and an empty string comes back.
    ''' </summary>
    Public Shared Function ReplaceHashWithQuote(text As String) As String
        Try
            Return text.Replace(Chr(35), Chr(39))

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Removes each occurrence, anywhere in the text, of the name immediately followed by a fixed
    ''' string; matching is case-sensitive. There is no handler, so a Nothing text raises to the
    ''' caller.
    ''' </summary>
    Public Shared Function RemoveNamedSegment(name As String, text As String) As String
        Return text.Replace(name & CallerVerifier.GetString2(-1144031885), String.Empty)

    End Function

    ''' <summary>
    ''' Returns the text with a fixed string in front of it, and inserts the prefix and a second
    ''' fixed string after every occurrence of that first string within the text. Any exception,
    ''' such as one from a Nothing text, gives an empty string.
    ''' </summary>
    Public Shared Function EscapeAndWrapField(prefix As String, text As String) As String
        Try
            text = text.Replace(CallerVerifier.GetString2(-1144074403), CallerVerifier.GetString2(-1144074022))
            text = text.Replace(CallerVerifier.GetString2(-1144074403), CallerVerifier.GetString2(-1144074022))
            text = text.Replace(CallerVerifier.GetString2(-1144074403), CallerVerifier.GetString2(-1144074022))
            Return CallerVerifier.GetString2(-1144074022) & text.Replace(CallerVerifier.GetString2(-1144074022), CallerVerifier.GetString2(-1144074022) & prefix & CallerVerifier.GetString2(-1144031885))

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' And binds tighter than Or in Visual Basic, so this reads as (divisible by 4 and not by 100)
    ''' or divisible by 400; masking with 3 tests divisibility by 4. Year 2000 gives True, 1900
    ''' gives False and 2024 gives True.
    ''' </summary>
    Public Shared Function IsLeapYear(yearValue As Integer) As Boolean
        Return (yearValue And 3) = 0 And yearValue Mod 100 <> 0 Or yearValue Mod 400 = 0
    End Function

    ''' <summary>
    ''' Returns 31 or 30, or 28 or 29 for February depending on IsLeapYear. A month outside 1 to 12
    ''' matches no case, and the function ends returning the Byte default, 0.
    ''' </summary>
    Public Shared Function GetDaysInMonth(monthValue As Byte, yearValue As Integer) As Byte
        Select Case monthValue
            Case 1, 3, 5, 7, 8, 10, 12
                Return 31

            Case 4, 6, 9, 11
                Return 30

            Case 2
                If IsLeapYear(yearValue) Then
                    Return 29
                Else
                    Return 28
                End If

        End Select

    End Function

    ''' <summary>
    ''' Adds every row's value in the named column as a Single. There is no handler, so a value CSng
    ''' cannot convert, such as DBNull or non-numeric text, or an unknown column name, raises to the
    ''' caller.
    ''' </summary>
    Public Shared Function SumColumnValues(grid As DataGridView, columnName As String) As Single
        Dim _sum As Single = 0

        For Each _row As DataGridViewRow In grid.Rows
            _sum += CSng(_row.Cells(columnName).Value)
        Next

        Return _sum
    End Function

    ''' <summary>
    ''' Totals the named column as a Decimal and skips DBNull cells.
    ''' </summary>
    Public Shared Function SumGridColumnDecimal(grid As DataGridView, columnName As String) As Decimal
        Dim _sum As Decimal = 0

        For _i = 0 To grid.RowCount - 1
            ' The column is looked up through grid.Columns first and its Name is then used to
            ' address the cell, so an unknown column name throws before any value is read.
            Dim _cell As DataGridViewCell = grid(grid.Columns(columnName).Name, _i)

            If _cell.Value IsNot DBNull.Value Then

                ' Empty strings are skipped only in cells whose value type has this one fixed type
                ' name. Every other value is added through late-bound +=, so a value that cannot
                ' become a Decimal raises to the caller, because this method has no handler.
                If _cell.ValueType.Name = CallerVerifier.GetString2(-1144132090) Then

                    If _cell.Value <> String.Empty Then
                        _sum += _cell.Value
                    End If

                Else
                    _sum += _cell.Value
                End If

            End If

        Next

        ' FormatNumber renders the sum as text with two decimals in the current culture, and the
        ' Decimal return type converts it back, so the result has at most two decimal places.
        Return FormatNumber(_sum, 2)
    End Function

    ''' <summary>
    ''' Same skipping rules as SumGridColumnDecimal, but over the selected cells and summed as a
    ''' Single, whose roughly seven significant digits can round large totals. Any exception, even
    ''' from one bad cell, makes the whole result 0. The return type is Object because no As clause
    ''' is given.
    ''' </summary>
    Public Shared Function SumSelectedCells(grid As DataGridView)
        Try
            Dim _sum As Single = 0

            For Each _row As DataGridViewCell In grid.SelectedCells

                If _row.Value IsNot DBNull.Value Then

                    If _row.ValueType.Name = CallerVerifier.GetString2(-1144132090) Then

                        If _row.Value <> String.Empty Then
                            _sum += _row.Value
                        End If

                    Else
                        _sum += _row.Value
                    End If

                End If

            Next

            Return _sum

        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs query text on DataAccess.CommandConnection and returns the filled table. Any failure,
    ''' from the connection or the query, returns Nothing without a message, so callers must check
    ''' for Nothing before using the result.
    ''' </summary>
    Public Shared Function ExecuteQueryToTable(query As String) As DataTable
        Try
            ' The connection is reopened before the command is built on it, so the adapter works
            ' with the connection as ReopenConnection leaves it.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)

            Dim _cmd As New SqlClient.SqlCommand(query, DataAccess.CommandConnection)
            Dim da As New SqlClient.SqlDataAdapter

            da.SelectCommand = _cmd

            Dim dt As New DataTable

            da.Fill(dt)

            Return dt

        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw cell value, which may be DBNull, for the given column index in the current
    ''' row. With no current row or a bad index the exception is swallowed and Nothing comes back.
    ''' </summary>
    Public Shared Function GetCurrentRowCellValue(grid As DataGridView, columnIndex As Integer)
        Try

            Return grid(columnIndex, grid.CurrentRow.Index).Value

        Catch
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Tests the text against a fixed pattern. Nothing or empty text gives False before any regex
    ''' is built, and any error from building or matching also gives False.
    ''' </summary>
    Public Shared Function MatchesCompiledPattern(text As String) As Boolean
        If String.IsNullOrEmpty(text) Then Return False

        Try
            Dim _Regex As New System.Text.RegularExpressions.Regex(CallerVerifier.GetString2(-1144132079), System.Text.RegularExpressions.RegexOptions.Compiled)
            Return _Regex.IsMatch(text)

        Catch
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Nothing gives False; unlike MatchesCompiledPattern, an empty string is still matched against
    ''' the pattern.
    ''' </summary>
    Public Shared Function MatchesSimplePattern(text As String) As Boolean
        If text Is Nothing Then Return False

        Dim re As Regex = New Regex(CallerVerifier.GetString2(-1144131666))

        Return re.IsMatch(text)
    End Function

    ''' <summary>
    ''' There is no check for Nothing, so Regex.IsMatch raises ArgumentNullException to the caller.
    ''' </summary>
    Public Shared Function MatchesAlternatePattern(text As String) As Boolean
        Dim re As Regex = New Regex(CallerVerifier.GetString2(-1144131798))

        Return re.IsMatch(text)
    End Function

    ''' <summary>
    ''' Selects or clears every item by index. ListBox.SetSelected raises ArgumentException when
    ''' SelectionMode is None. With SelectionMode.One each call replaces the previous selection, so
    ''' selecting all leaves only the last item selected.
    ''' </summary>
    Public Shared Sub SetAllItemsSelected(listBox As ListBox, selected As Boolean)
        For _i = 0 To listBox.Items.Count - 1
            listBox.SetSelected(_i, selected)
        Next
    End Sub

    ''' <summary>
    ''' Opens a file with its associated program while a wait form is shown. An empty name, a
    ''' missing file and a start failure each produce an error box, and the Finally block always
    ''' restores the arrow cursor and closes the wait form.
    ''' </summary>
    Public Shared Sub OpenFileWithSplash(fileName As String)
        Try
            ' Checked before the wait form is shown; the Return still passes through Finally.
            If fileName = String.Empty Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144131351), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The last argument, False, means a wait form that is already open does not raise.
            SplashScreenManager.ShowForm(My.Forms.AppHost, GetType(WaitForm), True, True, False)

            If Not File.Exists(fileName) Then
                ' Closed before the message box so the wait form does not cover it.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144131372) & fileName, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                My.Forms.AppHost.Cursor = Cursors.WaitCursor
                Process.Start(fileName)

            End If

        Catch ex As Exception
            ' Closed here as well before the error box; the second close in Finally does not
            ' raise, because CloseForm(False) tolerates a form that is no longer open.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144131481) & ex.Message.ToString(), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            My.Forms.AppHost.Cursor = Cursors.Arrow
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    ''' <summary>
    ''' Starts a fixed program with the file's directory formatted into its argument. Here the wait
    ''' form appears before the empty-name check, and Finally closes it on every path. A Nothing
    ''' name throws on Length and, like any start failure, is swallowed without a message.
    ''' </summary>
    Public Shared Sub OpenDirectoryOfFile(fileName As String)
        Try
            SplashScreenManager.ShowForm(My.Forms.AppHost, GetType(WaitForm), True, True, False)

            If fileName.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144131459)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Path.GetDirectoryName gives the folder part of the path; for a root path it returns
            ' Nothing, which String.Format renders as empty text.
            Process.Start(CallerVerifier.GetString2(-1144131564), String.Format(CallerVerifier.GetString2(-1144131079), Path.GetDirectoryName(fileName)))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Folder variant of OpenDirectoryOfFile: the given folder goes straight into the formatted
    ''' argument.
    ''' </summary>
    Public Shared Sub OpenDirectoryPath(folder As String)
        Try
            SplashScreenManager.ShowForm(My.Forms.AppHost, GetType(WaitForm), True, True, False)

            If folder.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144131459)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Process.Start(CallerVerifier.GetString2(-1144131564), String.Format(CallerVerifier.GetString2(-1144131079), folder))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Formats the value with a fixed pattern; on failure a fixed fallback string comes back
    ''' instead.
    ''' </summary>
    Public Shared Function FormatDateForDisplay(value As DateTime) As String
        Try
            Return Format(value, CallerVerifier.GetString2(-1144131121))

        Catch
            Return CallerVerifier.GetString2(-1144131110)

        End Try
    End Function

    ''' <summary>
    ''' Today already carries a midnight time, so .Date changes nothing; the result uses the same
    ''' pattern and fallback as FormatDateForDisplay.
    ''' </summary>
    Public Shared Function GetTodayFormatted() As String
        Try
            Return Format(Today.Date, CallerVerifier.GetString2(-1144131121))

        Catch
            Return CallerVerifier.GetString2(-1144131110)

        End Try
    End Function

    ''' <summary>
    ''' Uses a second fixed pattern, the one FormatDateOrEmpty and GetNowDateTimeText also use for
    ''' their date part.
    ''' </summary>
    Public Shared Function GetTodayShortDate() As String
        Try
            Return Format(Today.Date, CallerVerifier.GetString2(-1144116678))

        Catch
            Return CallerVerifier.GetString2(-1144131115)

        End Try
    End Function

    ''' <summary>
    ''' Date.Now.ToString produces the text with a fixed pattern; the outer Format call receives
    ''' that string with an empty style.
    ''' </summary>
    Public Shared Function GetNowFormatted() As String
        Try
            Return Format(Date.Now.ToString(CallerVerifier.GetString2(-1144131164)), String.Empty)

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Joins today's date in one pattern and the current time from TimeOfDay in another, with a
    ''' fixed string between them.
    ''' </summary>
    Public Shared Function GetNowDateTimeText() As String
        Try
            Return Format(Today.Date, CallerVerifier.GetString2(-1144116678)) & CallerVerifier.GetString2(-1144118488) & Format(TimeOfDay, CallerVerifier.GetString2(-1144116035))

        Catch
            Return CallerVerifier.GetString2(-1144131198)

        End Try
    End Function

    ''' <summary>
    ''' Long-form pattern, also used by FormatShiftedDate.
    ''' </summary>
    Public Shared Function GetTodayLongDate() As String
        Try
            Return Format(Today.Date, CallerVerifier.GetString2(-1144001026))

        Catch
            Return CallerVerifier.GetString2(-1144131224)

        End Try
    End Function

    ''' <summary>
    ''' Time-only pattern, also used by FormatShiftedTime, with its own fallback.
    ''' </summary>
    Public Shared Function GetTimeOfDayText() As String
        Try
            Return Format(TimeOfDay, CallerVerifier.GetString2(-1144210147))

        Catch
            Return CallerVerifier.GetString2(-1144026065)

        End Try
    End Function

    ''' <summary>
    ''' Skips the prefix's length plus one more character and returns the rest; it does not check
    ''' that the text really starts with the prefix. With prefix "AB" and text "AB:xyz" the result
    ''' is "xyz". Text no longer than the prefix makes Substring throw, and an empty string comes
    ''' back.
    ''' </summary>
    Public Shared Function GetSuffixAfterPrefix(prefix As String, text As String) As String
        Try

            Return text.Substring(prefix.Length + 1, text.Length - prefix.Length - 1)

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Lets the user pick an image file, reads the whole file into memory and builds a 150 by 110
    ''' thumbnail from it. There is no handler, so a file that cannot be opened or decoded raises to
    ''' the caller; a cancelled dialog leaves FileNames empty, and nothing is read.
    ''' </summary>
    Public Shared Sub PreviewImageThumbnail()
        Dim dg As New OpenFileDialog

        dg.Filter = CallerVerifier.GetString2(-1144131207)
        dg.ShowDialog()

        If dg.FileNames.Length > 0 Then
            Dim FilePath As String = dg.FileName
            Dim fs As FileStream = New FileStream(Trim(FilePath), FileMode.Open)
            ' Visual Basic array bounds are inclusive, so this buffer is one byte longer than the
            ' file; Read fills the first fs.Length bytes.
            Dim ByteArray(CInt(fs.Length)) As Byte

            fs.Read(ByteArray, 0, CInt(fs.Length))
            fs.Close()

            ' Copying into a MemoryStream lets the FileStream close at once. The MemoryStream is
            ' disposed only after the image, because an Image created by FromStream needs its
            ' stream for as long as the image exists.
            Dim memstrm As New MemoryStream(ByteArray)
            ' Image.FromStream raises ArgumentException when the bytes are not a recognised image.
            Dim tmpimg As Image = Image.FromStream(memstrm)

            tmpimg.GetThumbnailImage(150, 110, Nothing, IntPtr.Zero).Dispose()
            tmpimg.Dispose()
            memstrm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the combo box's binding unless the scalar from a query on the named table is smaller
    ''' than the number of items already present. With a scalar of 5 and 5 items it reloads; with 4
    ''' and 5 items it does not. The owner form shows the wait cursor during the reload, and any
    ''' error is swallowed.
    ''' </summary>
    Public Shared Sub EnsureComboItemsLoaded(owner As Form, tableName As String, combo As ComboBox)
        Try

            If Not (DataAccess.ExecuteScalarInt(CallerVerifier.GetString2(-1144131277) & tableName & CallerVerifier.GetString2(-1144118488), 30) < combo.Items.Count) Then
                owner.Cursor = Cursors.WaitCursor
                DataAccess.ReloadComboBoxBinding(combo)
                owner.Cursor = Cursors.Arrow
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Counts words as the pieces left after collapsing runs of spaces and splitting the trimmed
    ''' text on a fixed string. Blank text gives 0, and so does Nothing, through the Catch.
    ''' </summary>
    Public Shared Function CountWords(text As String) As Integer
        Try
            If text.Trim().Length = 0 Then Return 0

            ' One Replace pass shortens a run of spaces but can leave pairs: five spaces become
            ' three, then two, then one, so the loop repeats until no pair remains.
            While text.Contains(Space(2))
                text = Replace(text, Space(2), Space(1))
            End While

            ' UBound is the last index of the split array, so adding one gives the number of
            ' pieces.
            Return UBound(Split(Trim(text), CallerVerifier.GetString2(-1144118488))) + 1

        Catch
            Return 0

        End Try
    End Function

    ''' <summary>
    ''' Appends all items of one combo box to another without clearing the target, so repeated calls
    ''' duplicate items. With an empty source the array's upper bound is -1, meaning zero elements,
    ''' and nothing is added.
    ''' </summary>
    Public Shared Sub CopyComboItems(source As ComboBox, target As ComboBox)
        Try
            Dim cost(source.Items.Count - 1) As Object
            source.Items.CopyTo(cost, 0)
            target.Items.AddRange(cost)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the translated name of the date's weekday, built from the same fixed strings that
    ''' GetGreekWeekdayName returns untranslated.
    ''' </summary>
    Public Shared Function GetGreekDayName(value As DateTime) As String
        Select Case value.DayOfWeek
            Case DayOfWeek.Monday
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144131298))
            Case DayOfWeek.Tuesday
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144130847))
            Case DayOfWeek.Wednesday
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144130832))
            Case DayOfWeek.Thursday
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144130853))
            Case DayOfWeek.Friday
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144130904))
            Case DayOfWeek.Saturday
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144130889))
            Case DayOfWeek.Sunday
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144130918))
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Sends one ping and reports whether the reply status is Success. Only PingException is
    ''' caught, so a Nothing host fails on Trim and other errors raise to the caller. A blank host
    ''' skips the ping, and the function ends returning its default, False.
    ''' </summary>
    Public Shared Function IsHostReachable(host As String) As Boolean
        If host.Trim.Length > 0 Then

            Try
                Dim pinger As New System.Net.NetworkInformation.Ping
                Dim reply As System.Net.NetworkInformation.PingReply = pinger.Send(host)
                Return reply.Status = System.Net.NetworkInformation.IPStatus.Success

            Catch pe As System.Net.NetworkInformation.PingException
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Moves the caret to the end, scrolls it into view, repaints the box and gives it focus;
    ''' errors are ignored.
    ''' </summary>
    Public Shared Sub ScrollToEnd(textBox As TextBox)
        Try
            textBox.SelectionStart = textBox.TextLength
            textBox.ScrollToCaret()
            textBox.Refresh()
            textBox.Focus()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Splits a count of seconds into hours, minutes and seconds, folding whole days into the hours
    ''' so the hour part can exceed 23. For 90061 seconds the span is one day, one hour, one minute
    ''' and one second, giving 25, 1 and 1 joined by the fixed separator. Parts are not zero-padded.
    ''' The Long is narrowed to an Integer for the TimeSpan constructor, so values above
    ''' Int32.MaxValue raise OverflowException.
    ''' </summary>
    Public Shared Function FormatSecondsAsDuration(seconds As Long) As String
        Dim span As TimeSpan = New TimeSpan(0, 0, seconds)

        Return (span.Days * 24 + span.Hours).ToString() & CallerVerifier.GetString2(-1144069676) &
               span.Minutes.ToString() & CallerVerifier.GetString2(-1144069676) &
               span.Seconds.ToString()

    End Function

    Public Shared Function NormalizeKeyName(text As String) As String
        text.Replace(Chr(32), Chr(95))
        ' Removes every match of a fixed pattern and lowercases the result under the current
        ' culture.
        Return Regex.Replace(text, CallerVerifier.GetString2(-1144130963), String.Empty).ToLower()

    End Function

    ''' <summary>
    ''' Spaces (character 32) become underscores (character 95) before a fixed pattern strips
    ''' characters, and the result is lowercased under the current culture.
    ''' </summary>
    Public Shared Function NormalizeDirectoryKey(text As String) As String
        text = text.Replace(Chr(32), Chr(95))
        Return Regex.Replace(text, CallerVerifier.GetString2(-1144130945), String.Empty).ToLower()

    End Function

    ''' <summary>
    ''' Starts a fixed program through the shell with an elevation verb and the arguments wrapped in
    ''' fixed strings, then shows an alert without waiting for the process.
    ''' </summary>
    Public Shared Sub RunAsAdministrator(arguments As String)
        Try
            Dim _proc_info As New ProcessStartInfo(CallerVerifier.GetString2(-1144130993))

            ' Verb is honoured only when UseShellExecute is True, so the elevation request depends
            ' on this line.
            _proc_info.UseShellExecute = True
            _proc_info.CreateNoWindow = True
            _proc_info.Verb = CallerVerifier.GetString2(-1144130978)
            _proc_info.Arguments = CallerVerifier.GetString2(-1144131030) & arguments & CallerVerifier.GetString2(-1144101247)

            ' If the user declines the elevation prompt, Process.Start raises Win32Exception, and
            ' the Catch shows the timed alert with its message.
            Process.Start(_proc_info)
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144131048), 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144130619) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the shared compiled regex; a Nothing text raises ArgumentNullException to the caller,
    ''' as it does in the three methods below.
    ''' </summary>
    Public Shared Function MatchesInvalidPathChars(text As String) As Boolean
        Return InvalidPathRegex.IsMatch(text)
    End Function

    Public Shared Function MatchesInvalidFileNameChars(text As String) As Boolean
        Return InvalidFileNameRegex.IsMatch(text)
    End Function

    ''' <summary>
    ''' Removes every match of the wrapped path pattern from the text.
    ''' </summary>
    Public Shared Function StripInvalidPathChars(text As String) As String
        Return WrappedPathRegex.Replace(text, String.Empty)
    End Function

    Public Shared Function StripInvalidFileNameChars(text As String) As String
        Return WrappedFileNameRegex.Replace(text, String.Empty)

    End Function

    ''' <summary>
    ''' Returns True when a scalar query built around the code returns anything other than 0. A
    ''' blank code returns False without querying, and a Nothing code or any query failure also
    ''' gives False, through the Catch.
    ''' </summary>
    Public Shared Function ValidateRegistrationCode(code As String) As Boolean
        Try

            If code.Trim().Length = 0 Then Return False

            ' Apostrophes are doubled before the code is placed between the fixed query pieces.
            ' The query text is stored in the shared DataAccess.ControlTypeName, which
            ' ReadLineAtIndex also overwrites, so that field holds whichever of the two ran last.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144130607) & code.Replace("'", "''") & CallerVerifier.GetString2(-1144101318)

            If DataAccess.ExecuteScalarInt(DataAccess.ControlTypeName, 30) = 0 Then Return False

            Return True

        Catch
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Returns True for a key that is none of these: a digit, a control key, or the list separator
    ''' while the box does not yet contain one. Typing a second separator therefore returns True.
    ''' For an accepted key no Return runs, so the function ends with its default, False; errors
    ''' also give False.
    ''' </summary>
    Public Shared Function AcceptDecimalKeyPress(textBox As TextBox, keyChar As Char) As Boolean
        Try
            If Not (Char.IsDigit(keyChar) Or Char.IsControl(keyChar) Or (keyChar = MainMenuHelper.ListSeparator And textBox.Text.IndexOf(MainMenuHelper.ListSeparator) < 0)) Then Return True

        Catch
        End Try
    End Function

    ''' <summary>
    ''' Digits and control keys give False and every other key gives True, with no separator rule.
    ''' </summary>
    Public Shared Function AcceptDigitKeyPress(textBox As TextBox, keyChar As Char) As Boolean
        Try
            If Not (Char.IsDigit(keyChar) Or Char.IsControl(keyChar)) Then Return True

        Catch
        End Try
    End Function

    ''' <summary>
    ''' Same rule for a DevExpress TextEdit.
    ''' </summary>
    Public Shared Function AcceptDigitsOnlyKey(editor As DevExpress.XtraEditors.TextEdit, keyChar As Char) As Boolean
        Try
            If Not (Char.IsDigit(keyChar) Or Char.IsControl(keyChar)) Then Return True

        Catch
        End Try
    End Function

    ''' <summary>
    ''' Writes the content to a file in the temp folder and opens it with a fixed program. The file
    ''' name comes from a TempFileCollection created with keepFiles True, so the collection does not
    ''' delete the file; any failure is ignored.
    ''' </summary>
    Public Shared Sub OpenTextInTempFile(content As String)
        Try
            Dim _tmp As String = System.IO.Path.GetTempPath()
            Dim _files As New CodeDom.Compiler.TempFileCollection(_tmp, True)

            ' The second argument, True, marks this file to be kept as well.
            Dim _file As String = _files.AddExtension(CallerVerifier.GetString2(-1144130682), True)
            System.IO.File.WriteAllText(Path.Combine(_tmp, _file), content)

            Process.Start(CallerVerifier.GetString2(-1144130660), _file)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Shows a save dialog titled with a translated text and the extension. It starts in the folder
    ''' remembered under a registry value, or in Application.StartupPath when none is stored. On OK
    ''' the chosen folder is stored for next time, and the name is returned with the extension added
    ''' if missing; Cancel or any error gives an empty string.
    ''' </summary>
    Public Shared Function ShowSaveFileDialog(extension As String, fileName As String) As String
        Try
            Dim _save_dialog As New SaveFileDialog

            _save_dialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144130718)) & CallerVerifier.GetString2(-1144118488) & extension
            _save_dialog.InitialDirectory = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144130721), Application.StartupPath)
            _save_dialog.Filter = CallerVerifier.GetString2(-1144130783) & extension & CallerVerifier.GetString2(-1144130763) & extension & CallerVerifier.GetString2(-1144130814)
            ' FilterIndex is one-based, so 2 preselects the second description-and-pattern pair in
            ' the filter.
            _save_dialog.FilterIndex = 2

            If fileName.Length > 0 Then _save_dialog.FileName = fileName

            If _save_dialog.ShowDialog() = DialogResult.OK Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144130721), Path.GetDirectoryName(_save_dialog.FileName))

                ' The fixed string and the extension are appended only when the name does not
                ' already end with them; the check is case-sensitive.
                If _save_dialog.FileName.EndsWith(CallerVerifier.GetString2(-1144031885) & extension) Then
                    Return _save_dialog.FileName
                Else
                    Return _save_dialog.FileName & CallerVerifier.GetString2(-1144031885) & extension
                End If

            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Open-dialog counterpart of ShowSaveFileDialog; it reads and updates the same remembered
    ''' folder but does not add an extension to the result.
    ''' </summary>
    Public Shared Function ShowOpenFileDialog(extension As String, fileName As String) As String
        Try
            Dim _open_dialog As New OpenFileDialog

            _open_dialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144130321)) & CallerVerifier.GetString2(-1144118488) & extension

            Dim _initial_directory As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144130721), Application.StartupPath)

            ' A given file name overrides the remembered folder with its own directory and is
            ' preselected in the dialog.
            If fileName.Length > 0 Then
                _initial_directory = Path.GetDirectoryName(fileName)
                _open_dialog.FileName = fileName
            End If

            _open_dialog.InitialDirectory = _initial_directory
            _open_dialog.Filter = CallerVerifier.GetString2(-1144130366) & extension & CallerVerifier.GetString2(-1144130763) & extension & String.Empty
            _open_dialog.FilterIndex = 2

            If _open_dialog.ShowDialog() = DialogResult.OK Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144130721), Path.GetDirectoryName(_open_dialog.FileName))
                Return _open_dialog.FileName

            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Converts any value to a Decimal rounded to the given number of places. Dots become commas
    ''' first, and Convert.ToDecimal follows the current culture, so the comma is read as the
    ''' decimal point wherever the culture uses one. Math.Round without a mode rounds halves to
    ''' even: a parsed value of 2.345 at two places gives 2.34, where RoundDecimalToText gives 2.35.
    ''' Nothing, DBNull and unparsable values all give 0.
    ''' </summary>
    Public Shared Function ParseRoundedDecimal(value As Object, decimals As Byte) As Decimal
        Try
            If value Is Nothing Then Return 0
            If value Is DBNull.Value Then Return 0
            value = value.ToString().Replace(Chr(46), Chr(44))

            Return Math.Round(Convert.ToDecimal(value), decimals)

        Catch
            Return 0

        End Try
    End Function

    ''' <summary>
    ''' Same conversion without the Nothing check; Nothing makes ToString throw, so the Catch still
    ''' returns 0.
    ''' </summary>
    Public Shared Function ParseRoundedDecimalNoNull(value As Object, decimals As Byte) As Decimal
        Try
            If value Is DBNull.Value Then Return 0
            value = value.ToString().Replace(Chr(46), Chr(44))

            Return Math.Round(Convert.ToDecimal(value), decimals)

        Catch
            Return 0

        End Try
    End Function

    ''' <summary>
    ''' Removes a fixed string, turns dots into commas and converts under the current culture. There
    ''' is no handler, so bad text raises FormatException to the caller.
    ''' </summary>
    Public Shared Function ParseDecimalWithSeparators(text As String) As Decimal
        Return Convert.ToDecimal(text.Replace(CallerVerifier.GetString2(-1144191201), String.Empty).Replace(Chr(46), Chr(44)))
    End Function

    ''' <summary>
    ''' Applies the EscapeQuotes substitution first, then turns each carriage return, line feed and
    ''' tab (characters 13, 10 and 9) into a space, so a CR LF pair becomes two spaces.
    ''' </summary>
    Public Shared Function ReplaceLineBreaks(text As String) As String
        Return text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)).Replace(Chr(13), Chr(32)).Replace(Chr(10), Chr(32)).Replace(Chr(9), Chr(32)).Replace(Environment.NewLine, CallerVerifier.GetString2(-1144118488))
    End Function

    ''' <summary>
    ''' Replaces every occurrence of one fixed string with another; WrapAndEscapeText,
    ''' TruncateWithWarning, AppendFieldToLists and the look-up appenders rely on the same
    ''' substitution.
    ''' </summary>
    Public Shared Function EscapeQuotes(text As String) As String
        Return text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))
    End Function

    ''' <summary>
    ''' With isUnicode set, a fixed prefix goes before the opening quote string, and the text inside
    ''' gets the EscapeQuotes substitution. Unlike AppendFieldToLists, this method does not consult
    ''' DataAccess.IsDirty.
    ''' </summary>
    Public Shared Function WrapAndEscapeText(text As String, isUnicode As Boolean) As String
        Return IIf(isUnicode, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247)
    End Function

    ''' <summary>
    ''' Maps two different fixed strings to the same replacement, in that order.
    ''' </summary>
    Public Shared Function NormalizeQuotes(text As String) As String
        Return text.Replace(CallerVerifier.GetString2(-1144130374), CallerVerifier.GetString2(-1144100244)).Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))
    End Function

    ''' <summary>
    ''' Escapes the text, then cuts it to maxLength if the escaped form is longer, logging the cut
    ''' to the grid when one is given. The length is measured after escaping, so escaping alone can
    ''' push a value over the limit. A Nothing text gives an empty string.
    ''' </summary>
    Public Shared Function TruncateWithWarning(text As String, maxLength As Short, grid As GridView, fieldName As String, logPage As XtraTabPage, logTitle As String, tableName As String) As String
        Try
            Dim _str As String = text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))

            If _str.Length > maxLength Then
                If grid IsNot Nothing Then
                    ' Format arguments 0 to 5 are the table name, the field name, the limit, the
                    ' original unescaped text, the escaped length and the truncated text.
                    GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1144130383), tableName, fieldName, maxLength.ToString(), text, _str.Length.ToString(), _str.Substring(0, maxLength)), grid, logPage, logTitle, False)
                End If

                Return _str.Substring(0, maxLength)

            Else
                Return _str

            End If

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Normalises a two-valued choice. Empty input counts as the first value, and anything other
    ''' than the two accepted values shows an error and gives the first value. The second value maps
    ''' to itself or to a third string depending on DataAccess.IsDirty, and errors give the first
    ''' value.
    ''' </summary>
    Public Shared Function ValidateYesNoChoice(choice As String) As String
        Try
            If choice = String.Empty Then choice = CallerVerifier.GetString2(-1144099316)

            If Not (choice = CallerVerifier.GetString2(-1144099316) Or choice = CallerVerifier.GetString2(-1144101506)) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144130082), choice), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return CallerVerifier.GetString2(-1144099316)
            End If

            If choice = CallerVerifier.GetString2(-1144099316) Then Return CallerVerifier.GetString2(-1144099316)
            If DataAccess.IsDirty Then Return CallerVerifier.GetString2(-1144101506) Else Return CallerVerifier.GetString2(-1144004860)

        Catch
            Return CallerVerifier.GetString2(-1144099316)
        End Try
    End Function

    ''' <summary>
    ''' Empty input becomes a fixed default before the IsNumeric test, which follows the current
    ''' culture. Non-numeric text shows an error and returns that default; otherwise every comma
    ''' becomes a dot, so an accepted "1,5" becomes "1.5".
    ''' </summary>
    Public Shared Function NormalizeDecimalPoint(number As String) As String
        Try
            If number = String.Empty Then number = CallerVerifier.GetString2(-1144099316)

            If Not IsNumeric(number) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144130271), number), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return CallerVerifier.GetString2(-1144099316)
            End If

            Return number.Replace(Chr(44), Chr(46))

        Catch
            Return CallerVerifier.GetString2(-1144099316)
        End Try
    End Function

    ''' <summary>
    ''' Formats numeric text with a pattern made of a fixed prefix followed by the decimal count,
    ''' for example the prefix followed by 2 for two places. Dots become commas before conversion
    ''' and again after formatting, so the output uses commas. Empty input uses the fixed default,
    ''' and non-numeric input shows an error and returns zero in the same pattern.
    ''' </summary>
    Public Shared Function FormatDecimalText(number As String, decimals As Byte) As String
        Try
            If number = String.Empty Then number = CallerVerifier.GetString2(-1144099316)

            If Not IsNumeric(number) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144130271), number), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0.ToString(CallerVerifier.GetString2(-1144189156) & decimals.ToString())
            End If

            Return Convert.ToDecimal(number.Replace(Chr(46), Chr(44))).ToString(CallerVerifier.GetString2(-1144189156) & decimals.ToString()).Replace(Chr(46), Chr(44))

        Catch
            Return 0.ToString(CallerVerifier.GetString2(-1144189156) & decimals.ToString())
        End Try
    End Function

    ''' <summary>
    ''' Same as FormatDecimalText, but commas in the formatted result become dots.
    ''' </summary>
    Public Shared Function FormatDecimalDotText(number As String, decimals As Byte) As String
        Try
            If number = String.Empty Then number = CallerVerifier.GetString2(-1144099316)

            If Not IsNumeric(number) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144130271), number), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0.ToString(CallerVerifier.GetString2(-1144189156) & decimals.ToString())
            End If

            Return Convert.ToDecimal(number.Replace(Chr(46), Chr(44))).ToString(CallerVerifier.GetString2(-1144189156) & decimals.ToString()).Replace(Chr(44), Chr(46))

        Catch
            Return 0.ToString(CallerVerifier.GetString2(-1144189156) & decimals.ToString())
        End Try
    End Function

    ''' <summary>
    ''' Inverse of NormalizeDecimalPoint: once the text passes the culture-dependent IsNumeric
    ''' check, every dot becomes a comma.
    ''' </summary>
    Public Shared Function NormalizeDecimalComma(number As String) As String
        Try
            If number = String.Empty Then number = CallerVerifier.GetString2(-1144099316)

            If Not IsNumeric(number) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144130271), number), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return CallerVerifier.GetString2(-1144099316)
            End If

            Return number.Replace(Chr(46), Chr(44))

        Catch
            Return CallerVerifier.GetString2(-1144099316)
        End Try
    End Function

    ''' <summary>
    ''' After the numeric check, removes every occurrence of two fixed strings from the text.
    ''' </summary>
    Public Shared Function StripThousandsSeparators(number As String) As String
        Try

            If number = String.Empty Then number = CallerVerifier.GetString2(-1144099316)

            If Not IsNumeric(number) Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144130271), number), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return CallerVerifier.GetString2(-1144099316)
            End If

            Return number.Replace(CallerVerifier.GetString2(-1144066343), String.Empty).Replace(CallerVerifier.GetString2(-1144031885), String.Empty)

        Catch
            Return CallerVerifier.GetString2(-1144099316)
        End Try
    End Function

    ''' <summary>
    ''' Rounds halves away from zero, so 2.345 at two places gives 2.35 and -2.345 gives -2.35.
    ''' Math.Round accepts only 0 to 28 places; a larger count raises, and the fixed fallback comes
    ''' back.
    ''' </summary>
    Public Shared Function RoundDecimalToText(value As Decimal, decimals As Byte) As String
        Try
            Return Math.Round(value, decimals, MidpointRounding.AwayFromZero).ToString()

        Catch

            Return CallerVerifier.GetString2(-1144099316)
        End Try
    End Function

    ''' <summary>
    ''' True for Nothing, DBNull or an object whose text is empty; whitespace counts as content.
    ''' IsBlankObject applies the same rules.
    ''' </summary>
    Public Shared Function IsNullOrEmptyValue(value As Object) As Boolean
        Try

            If value Is Nothing Then Return True
            If value Is DBNull.Value Then Return True
            If value.ToString() = String.Empty Then Return True

            Return False

        Catch
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Nothing and DBNull become an empty string; everything else uses its own ToString.
    ''' </summary>
    Public Shared Function ToStringOrEmpty(value As Object) As String
        Try

            If value Is Nothing Then Return String.Empty
            If value Is DBNull.Value Then Return String.Empty

            Return value.ToString()

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing rather than an empty string for missing or empty values.
    ''' WriteOptionalXmlElement compares the result with String.Empty, which Visual Basic treats as
    ''' equal to Nothing.
    ''' </summary>
    Public Shared Function ToNullIfEmpty(value As Object) As String
        Try

            If value Is Nothing Then Return Nothing
            If value Is DBNull.Value Then Return Nothing
            If value.ToString().Length > 0 Then Return value.ToString()
            Return Nothing

        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Converts through the value's text, so "3.5" or "1e3" fail Int32 parsing and return 0.
    ''' ConvertToIntOrZero is identical; ToInt32Safe converts the object itself instead.
    ''' </summary>
    Public Shared Function ParseIntOrZero(value As Object) As Integer
        Try

            If value Is Nothing Then Return 0
            If value Is DBNull.Value Then Return 0

            Return Convert.ToInt32(value.ToString())

        Catch
            Return 0

        End Try
    End Function

    Public Shared Function ConvertToIntOrZero(value As Object) As Integer
        Try
            If value Is Nothing Then Return 0
            If value Is DBNull.Value Then Return 0

            Return Convert.ToInt32(value.ToString())

        Catch
            Return 0

        End Try
    End Function

    ''' <summary>
    ''' A negative decimals argument skips rounding; WriteDecimalXmlElement passes -1 to keep the
    ''' full value. Dots become commas and Convert.ToDecimal follows the current culture, as in
    ''' ParseRoundedDecimal; Nothing, DBNull and failures give 0.
    ''' </summary>
    Public Shared Function RoundToPlaces(value As Object, decimals As Integer) As Decimal
        Try

            If value Is Nothing Then Return 0
            If value Is DBNull.Value Then Return 0
            value = value.ToString().Replace(Chr(46), Chr(44))

            If decimals > -1 Then
                Return Math.Round(Convert.ToDecimal(value), decimals)
            Else
                Return Convert.ToDecimal(value)
            End If

        Catch
            Return 0

        End Try
    End Function

    ''' <summary>
    ''' Wraps the value's text between two different fixed strings; Nothing, DBNull and errors all
    ''' give the same fallback string.
    ''' </summary>
    Public Shared Function FormatQuotedValue(value As Object) As String
        Try

            If value Is Nothing Then Return CallerVerifier.GetString2(-1144224437)
            If value Is DBNull.Value Then Return CallerVerifier.GetString2(-1144224437)

            Return CallerVerifier.GetString2(-1144129864) & value.ToString() & CallerVerifier.GetString2(-1144101247)

        Catch
            Return CallerVerifier.GetString2(-1144224437)

        End Try
    End Function

    ''' <summary>
    ''' Places the output of QuoteWithSuffix between another pair of the same fixed string. That
    ''' output has passed through SwapDayMonthFormat, so the value needs that method's ten-character
    ''' positional layout; shorter text ends up as empty content inside the markers.
    ''' </summary>
    Public Shared Function FormatQuotedIdentifier(value As Object) As String
        Try

            If value Is Nothing Then Return CallerVerifier.GetString2(-1144224437)
            If value Is DBNull.Value Then Return CallerVerifier.GetString2(-1144224437)

            Return CallerVerifier.GetString2(-1144101247) & QuoteWithSuffix(value.ToString(), String.Empty) & CallerVerifier.GetString2(-1144101247)

        Catch
            Return CallerVerifier.GetString2(-1144224437)

        End Try
    End Function

    ''' <summary>
    ''' ToString, with the fixed fallback string for Nothing, DBNull or errors.
    ''' </summary>
    Public Shared Function ToSafeString(value As Object) As String
        Try

            If value Is Nothing Then Return CallerVerifier.GetString2(-1144224437)
            If value Is DBNull.Value Then Return CallerVerifier.GetString2(-1144224437)

            Return value.ToString()

        Catch
            Return CallerVerifier.GetString2(-1144224437)

        End Try
    End Function

    ''' <summary>
    ''' Same fallback rules, with every comma in the text turned into a dot.
    ''' </summary>
    Public Shared Function ToDotDecimalString(value As Object) As String
        Try

            If value Is Nothing Then Return CallerVerifier.GetString2(-1144224437)
            If value Is DBNull.Value Then Return CallerVerifier.GetString2(-1144224437)

            Return value.ToString().Replace(Chr(44), Chr(46))

        Catch
            Return CallerVerifier.GetString2(-1144224437)

        End Try
    End Function

    ''' <summary>
    ''' Gives one of two fixed strings depending on whether the value's text equals a fixed flag
    ''' string; Nothing and DBNull give the fallback.
    ''' </summary>
    Public Shared Function GetCheckedFlag(value As Object) As String
        Try

            If value Is Nothing Then Return CallerVerifier.GetString2(-1144224437)
            If value Is DBNull.Value Then Return CallerVerifier.GetString2(-1144224437)

            If value.ToString() = CallerVerifier.GetString2(-1144129865) Then Return CallerVerifier.GetString2(-1144101506) Else Return CallerVerifier.GetString2(-1144099316)

        Catch
            Return CallerVerifier.GetString2(-1144224437)

        End Try
    End Function

    ''' <summary>
    ''' Appends a column name and its value to two parallel lists passed ByRef; Nothing or DBNull
    ''' adds to neither, so they stay aligned. With separatorAfter False a separator goes before
    ''' each entry, so the lists begin with one; with True it goes after, so they end with one, and
    ''' the caller trims accordingly. Non-empty values are escaped and quoted, with a prefix when
    ''' isUnicode and DataAccess.IsDirty are both set. Empty values still add the column, paired
    ''' with the fallback string when emptyAsNull is set or with another fixed string otherwise.
    ''' </summary>
    Public Shared Sub AppendFieldToLists(value As Object, columnName As String, ByRef columns As String, ByRef values As String, Optional isUnicode As Boolean = True, Optional emptyAsNull As Boolean = False, Optional separatorAfter As Boolean = False)
        Try
            If value Is Nothing Then Return
            If value Is DBNull.Value Then Return

            Dim str As String = EscapeQuotes(value.ToString())

            If str.Length > 0 Then
                columns += IIf(separatorAfter, String.Empty, CallerVerifier.GetString2(-1144066343)) & columnName & IIf(separatorAfter, CallerVerifier.GetString2(-1144066343), String.Empty)
                ' IIf evaluates all its arguments, but they are plain strings here, so the choice
                ' has no side effects.
                values += IIf(separatorAfter, String.Empty, CallerVerifier.GetString2(-1144066343)) & IIf(isUnicode And DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & str & CallerVerifier.GetString2(-1144101247) & IIf(separatorAfter, CallerVerifier.GetString2(-1144066343), String.Empty)
            Else
                columns += IIf(separatorAfter, String.Empty, CallerVerifier.GetString2(-1144066343)) & columnName & IIf(separatorAfter, CallerVerifier.GetString2(-1144066343), String.Empty)
                ' The isUnicode prefix is left out when emptyAsNull applies, so the fallback
                ' string is never prefixed.
                values += IIf(separatorAfter, String.Empty, CallerVerifier.GetString2(-1144066343)) & IIf(isUnicode And DataAccess.IsDirty And Not emptyAsNull, CallerVerifier.GetString2(-1144251394), String.Empty) & IIf(emptyAsNull, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144100244)) & IIf(separatorAfter, CallerVerifier.GetString2(-1144066343), String.Empty)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds the column and a value built by QuoteWithSuffix between two fixed strings. That path
    ''' runs the value through SwapDayMonthFormat, so it expects the ten-character positional
    ''' layout; Nothing and DBNull add nothing.
    ''' </summary>
    Public Shared Sub AppendQuotedField(value As Object, columnName As String, ByRef columns As String, ByRef values As String)
        Try
            If value Is Nothing Then Return
            If value Is DBNull.Value Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName
            values += CallerVerifier.GetString2(-1144185606) & QuoteWithSuffix(value.ToString(), String.Empty) & CallerVerifier.GetString2(-1144101247)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Appends the raw, unquoted text; Nothing, DBNull and empty text add nothing.
    ''' </summary>
    Public Shared Sub AppendFieldIfNotEmpty(value As Object, columnName As String, ByRef columns As String, ByRef values As String)
        Try

            If value Is Nothing Then Return
            If value Is DBNull.Value Then Return
            If value.ToString().Length = 0 Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName
            values += CallerVerifier.GetString2(-1144066343) & value.ToString()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Raw text with commas turned into dots, so a culture that writes 1,5 puts 1.5 into the list.
    ''' </summary>
    Public Shared Sub AppendDecimalField(value As Object, columnName As String, ByRef columns As String, ByRef values As String)
        Try

            If value Is Nothing Then Return
            If value Is DBNull.Value Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName
            values += CallerVerifier.GetString2(-1144066343) & value.ToString().Replace(Chr(44), Chr(46))

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds one of two fixed literals, chosen by comparing the value's text with the same fixed
    ''' flag string GetCheckedFlag uses.
    ''' </summary>
    Public Shared Sub AppendBooleanField(value As Object, columnName As String, ByRef columns As String, ByRef values As String)
        Try

            If value Is Nothing Then Return
            If value Is DBNull.Value Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName

            If value.ToString() = CallerVerifier.GetString2(-1144129865) Then
                values += CallerVerifier.GetString2(-1144129908)
            Else
                values += CallerVerifier.GetString2(-1144129893)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Unlike ParseIntOrZero, this converts the object itself, so a Double 2.7 becomes 3 and 2.5
    ''' becomes 2, because Convert.ToInt32 rounds halves to even. Strings that are not whole
    ''' numbers, Nothing and DBNull give 0.
    ''' </summary>
    Public Shared Function ToInt32Safe(value As Object) As Integer
        Try

            If value Is Nothing Then Return 0
            If value Is DBNull.Value Then Return 0

            Return Convert.ToInt32(value)

        Catch
            Return 0

        End Try
    End Function

    ''' <summary>
    ''' Skips the column entirely when GridHelper.ValidateLookUpEdit rejects the editor or its
    ''' value's text is empty; otherwise it adds the escaped value between two fixed strings.
    ''' </summary>
    Public Shared Sub AppendLookUpValue(lookUp As LookUpEdit, columnName As String, ByRef columns As String, ByRef values As String)
        Try

            If Not GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, False) Then Return
            If lookUp.EditValue.ToString() = String.Empty Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName
            ' EditValue is converted to String implicitly when passed to EscapeQuotes.
            values += CallerVerifier.GetString2(-1144185606) & EscapeQuotes(lookUp.EditValue) & CallerVerifier.GetString2(-1144101247)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Same checks, but the raw value is appended without quoting.
    ''' </summary>
    Public Shared Sub AppendLookUpRawValue(lookUp As LookUpEdit, columnName As String, ByRef columns As String, ByRef values As String)
        Try

            If Not GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, False) Then Return
            If lookUp.EditValue.ToString() = String.Empty Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName
            values += CallerVerifier.GetString2(-1144066343) & lookUp.EditValue.ToString()

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' SearchLookUpEdit version of AppendLookUpValue, checked with
    ''' GridHelper.ValidateSearchLookUpEdit.
    ''' </summary>
    Public Shared Sub AppendSearchLookUpValue(lookUp As SearchLookUpEdit, columnName As String, ByRef columns As String, ByRef values As String)
        Try

            If Not GridHelper.ValidateSearchLookUpEdit(lookUp, String.Empty, False, False) Then Return
            If lookUp.EditValue.ToString() = String.Empty Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName
            values += CallerVerifier.GetString2(-1144185606) & EscapeQuotes(lookUp.EditValue) & CallerVerifier.GetString2(-1144101247)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' SearchLookUpEdit version of AppendLookUpRawValue.
    ''' </summary>
    Public Shared Sub AppendSearchLookUpRawValue(lookUp As SearchLookUpEdit, columnName As String, ByRef columns As String, ByRef values As String)
        Try

            If Not GridHelper.ValidateSearchLookUpEdit(lookUp, String.Empty, False, False) Then Return
            If lookUp.EditValue.ToString() = String.Empty Then Return

            columns += CallerVerifier.GetString2(-1144066343) & columnName
            values += CallerVerifier.GetString2(-1144066343) & lookUp.EditValue.ToString()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Joins the names of all installed printers, each wrapped in two fixed strings. When anything
    ''' was added, the last seven characters of the joined text are removed; with no printers the
    ''' result is an empty string.
    ''' </summary>
    Public Shared Function GetInstalledPrinterList() As String
        Try
            Dim _out As String = String.Empty

            For Each _printer As String In PrinterSettings.InstalledPrinters
                _out += CallerVerifier.GetString2(-1144129902) & _printer & CallerVerifier.GetString2(-1144129921)
            Next

            If _out.Length > 0 Then _out = _out.Remove(_out.Length - 7, 7)

            Return _out

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Lists the installed printers, optionally followed by the names LoadSettingPairs placed in
    ''' MainMenuHelper.QueuedNames and by one fixed entry. Aliases are added without a duplicate
    ''' check, while the fixed entry is added only when it is not already present. Any error returns
    ''' Nothing rather than an empty list.
    ''' </summary>
    Public Shared Function GetPrinterNamesWithExtras(includeAliases As Boolean, includeDefault As Boolean) As List(Of String)
        Try
            Dim _printer_list As New List(Of String)

            For Each _printer_name As String In PrinterSettings.InstalledPrinters
                _printer_list.Add(_printer_name)
            Next

            If includeAliases Then

                For Each _printer_alias As String In MainMenuHelper.QueuedNames
                    _printer_list.Add(_printer_alias)
                Next

            End If

            If includeDefault Then

                If Not _printer_list.Contains(CallerVerifier.GetString2(-1144130038)) Then
                    _printer_list.Add(CallerVerifier.GetString2(-1144130038))
                End If

            End If

            Return _printer_list

        Catch
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Sets the caption to one of two translated texts to match the checked state.
    ''' </summary>
    Public Shared Sub UpdateCheckLabel(checkEdit As CheckEdit)
        If checkEdit.Checked Then
            checkEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144129565))
        Else
            checkEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144129548))
        End If
    End Sub

    ''' <summary>
    ''' Joins two strings with a fixed separator, returning one of them alone when the other is
    ''' empty. A Nothing argument that reaches a Length check makes the result an empty string,
    ''' through the Catch.
    ''' </summary>
    Public Shared Function JoinNonEmpty(first As String, second As String)
        Try
            If first.Length = 0 Then Return second
            If second.Length = 0 Then Return first

            Return first & CallerVerifier.GetString2(-1144066343) & second

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Concatenates the non-blank items, untrimmed, each followed by a fixed separator, then drops
    ''' the final character. Items that are only whitespace are skipped. The return type is Object
    ''' because no As clause is given.
    ''' </summary>
    Public Shared Function JoinNonBlank(items As List(Of String))
        Try
            Dim _count As String = String.Empty

            For _i = 0 To items.Count - 1
                If items(_i).Trim.Length > 0 Then _count += items(_i) & CallerVerifier.GetString2(-1144066343)
            Next

            If _count.Length > 0 Then _count = _count.Substring(0, _count.Length - 1)
            Return _count

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Builds a column membership fragment from the first column of each item, which must be a
    ''' DataRowView; any other item type fails the cast, and an empty string comes back. An empty
    ''' combo box also gives an empty string, and the trailing separator is removed with Remove(Len
    ''' − 1, 1).
    ''' </summary>
    Public Shared Function BuildInClauseFromCombo(combo As ComboBox, columnName As String)
        Try
            Dim _txt As String = String.Empty
            Dim _row As DataRowView

            For _i = 0 To combo.Items.Count - 1
                _row = combo.Items(_i)
                _txt += _row(0).ToString() & CallerVerifier.GetString2(-1144066343)
            Next

            If combo.Items.Count = 0 Then
                Return String.Empty
            Else
                Return CallerVerifier.GetString2(-1144074022) & columnName & CallerVerifier.GetString2(-1144129569) & _txt.Remove(Len(_txt) - 1, 1) & CallerVerifier.GetString2(-1144051193)
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds the same fragment shape as BuildInClauseFromCombo from integers. Integer.ToString is
    ''' never empty, so every item is used. An empty list returns a different fixed fragment that
    ''' still names the column, whereas the combo version returns an empty string.
    ''' </summary>
    Public Shared Function BuildInClauseFromIntegers(items As List(Of Integer), columnName As String) As String
        Try
            Dim _txt As String = String.Empty

            For _i = 0 To items.Count - 1
                If items(_i).ToString().Length > 0 Then _txt += items(_i).ToString() & CallerVerifier.GetString2(-1144066343)
            Next

            If items.Count = 0 Then
                Return CallerVerifier.GetString2(-1144074022) & columnName & CallerVerifier.GetString2(-1144129621)
            Else
                Return CallerVerifier.GetString2(-1144074022) & columnName & CallerVerifier.GetString2(-1144129569) & _txt.Remove(Len(_txt) - 1, 1) & CallerVerifier.GetString2(-1144051193)
            End If

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' String overload under the same name. Empty items are skipped, so when every item is empty
    ''' there is nothing to trim, Remove receives -1, and the Catch returns an empty string.
    ''' </summary>
    Public Shared Function BuildInClauseFromIntegers(items As List(Of String), columnName As String) As String
        Try
            Dim _txt As String = String.Empty

            For _i = 0 To items.Count - 1
                If items(_i).ToString().Length > 0 Then _txt += items(_i).ToString() & CallerVerifier.GetString2(-1144066343)
            Next

            If items.Count = 0 Then
                Return CallerVerifier.GetString2(-1144074022) & columnName & CallerVerifier.GetString2(-1144129621)
            Else
                Return CallerVerifier.GetString2(-1144074022) & columnName & CallerVerifier.GetString2(-1144129569) & _txt.Remove(Len(_txt) - 1, 1) & CallerVerifier.GetString2(-1144051193)
            End If

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Returns the items that appear in exactly one of the two lists. Except uses set semantics, so
    ''' duplicates disappear: [a, b, b] against [b, c] gives [a, c].
    ''' </summary>
    Public Shared Function GetSymmetricDifference(first As List(Of String), second As List(Of String)) As List(Of String)
        Try
            Dim diff1 As IEnumerable(Of String) = first.Except(second)
            Dim diff2 As IEnumerable(Of String) = second.Except(first)

            Return diff1.Concat(diff2).ToList()
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Clears the target first, so it ends up holding exactly the array's items in order.
    ''' </summary>
    Public Shared Sub CopyArrayToList(source As String(), target As List(Of String))
        target.Clear()

        For _i = 0 To source.Length - 1
            target.Add(source(_i))
        Next
    End Sub

    ''' <summary>
    ''' Keeps the first occurrence of each string in its original order, comparing case-sensitively.
    ''' </summary>
    Public Shared Function GetDistinctValues(items As List(Of String)) As List(Of String)
        Try
            Dim _tmp As New List(Of String)

            For _i = 0 To items.Count - 1
                If Not _tmp.Contains(items(_i)) Then _tmp.Add(items(_i))
            Next

            Return _tmp

        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Splits on commas, trims each piece, wraps it in a fixed quote string and rejoins the pieces
    ''' with a fixed separator. An empty input yields one empty quoted item, and every comma counts
    ''' as a separator.
    ''' </summary>
    Public Shared Function QuoteCommaSeparatedValues(text As String) As String
        Try
            Dim _arr As String() = text.Split(","c)

            For _i = 0 To _arr.Length - 1
                _arr(_i) = CallerVerifier.GetString2(-1144101247) & _arr(_i).Trim() & CallerVerifier.GetString2(-1144101247)
            Next

            Return String.Join(CallerVerifier.GetString2(-1144066343), _arr)

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Instance member, unlike almost everything else here, so it needs an AppHelper object. With
    ''' addQuotes False it only trims and rejoins the pieces.
    ''' </summary>
    Public Function QuoteCsvItems(text As String, addQuotes As Boolean) As String
        Try
            Dim _arr As String() = text.ToString().Split(","c)

            For _i = 0 To _arr.Length - 1
                _arr(_i) = IIf(addQuotes, CallerVerifier.GetString2(-1144101247), String.Empty) & _arr(_i).Trim() & IIf(addQuotes, CallerVerifier.GetString2(-1144101247), String.Empty)
            Next

            Return String.Join(CallerVerifier.GetString2(-1144066343), _arr)

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Accepts a nine-digit number whose last digit is a check digit, or an eleven-character value
    ''' made of two non-numeric characters followed by those nine digits. Lengths below 9, of
    ''' exactly 10 or above 11, an empty value and one fixed string are rejected at once.
    ''' </summary>
    Public Shared Function IsValidTaxNumber(taxNumber As String) As Boolean
        If taxNumber = String.Empty Or taxNumber.Length < 9 Or taxNumber.Length = 10 Or taxNumber.Length > 11 Or taxNumber = CallerVerifier.GetString2(-1144105114) Then
            Return False

        ElseIf taxNumber.Length = 11 Then

            ' For eleven characters, both leading characters must be non-numeric; the remaining
            ' nine are then checked as if they had been passed alone.
            If IsNumeric(taxNumber.Substring(0, 1)) Or IsNumeric(taxNumber.Substring(1, 1)) Then
                Return False
            Else

                taxNumber = taxNumber.Substring(2, 9)

                If Not IsNumeric(taxNumber) Then Return False

            End If

        End If

        Dim _tmp_status As Integer = 0
        Dim _bit_val As Byte

        ' Weights the first eight digits by powers of two, from 256 for the first down to 2 for
        ' the eighth, because the exponent is the length minus the position minus one. A non-digit
        ' among them fails at once. For 123456783 the weighted sum is 256 + 256 + 192 + 128 + 80 +
        ' 48 + 28 + 16 = 1004.
        For _i As Byte = 0 To taxNumber.Length - 2
            Dim _bit_char As Char = taxNumber.Substring(_i, 1)

            If Asc(_bit_char) < 48 Or Asc(_bit_char) > 57 Then
                Return False
            End If

            _tmp_status += Convert.ToInt32(_bit_char.ToString()) * Convert.ToInt32(Math.Pow(2, taxNumber.Length - _i - 1))
        Next

        ' A weighted sum of 0, as when all eight leading digits are zero, is rejected.
        If _tmp_status = 0 Then
            Return False

        Else

            ' The remainder modulo 11 is the expected check digit, and a remainder of 10 expects a
            ' 0. For 1004 the remainder is 3, which matches the last digit of 123456783, so that
            ' value is accepted.
            _bit_val = _tmp_status Mod 11

            If Convert.ToInt32(taxNumber.Substring(8, 1)) = _bit_val Or (_bit_val = 10 And Convert.ToInt32(taxNumber.Substring(8, 1)) = 0) Then
                Return True

            Else
                Return False
            End If

        End If

    End Function

    ''' <summary>
    ''' Instance member that repeats the nine-digit check of IsValidTaxNumber for exactly nine
    ''' characters. All nine must be digits, the first eight are weighted from 256 down to 2 through
    ''' a shift, and the remainder modulo 11 is compared with the ninth digit.
    ''' </summary>
    Public Function IsValidNineDigitId(sAFM As String) As Boolean
        Dim bAFMisOK As Boolean = False

        If sAFM.Length <> 9 Then
            bAFMisOK = False

        Else
            Dim i As Integer

            For i = 1 To 9
                If Not Char.IsDigit(sAFM(i - 1)) Then
                    bAFMisOK = False
                    Return bAFMisOK
                End If
            Next

            Dim c As Integer = 0

            For i = 1 To 8
                ' 1 << (9 − i) gives 256 for i = 1 and 2 for i = 8; subtracting 48 from Asc turns
                ' a digit character into its numeric value.
                c += (Asc(sAFM(i - 1)) - 48) * (1 << (9 - i))
            Next

            c = c Mod 11

            Dim sc As String

            sc = c.ToString

            ' Comparing only the last character of the remainder's text makes a remainder of 10
            ' match a final 0, the same rule IsValidTaxNumber applies.
            If sc(sc.Length - 1) = sAFM(8) Then
                bAFMisOK = True
            End If

        End If

        Return bAFMisOK

    End Function

    ''' <summary>
    ''' Formats a date with the pattern GetTodayShortDate uses and keeps the first ten characters;
    ''' DBNull and DateTime.MinValue give an empty string. And evaluates both sides, so for DBNull
    ''' the late-bound date comparison throws and the Catch supplies the empty string. Formatted
    ''' text shorter than ten characters also makes Substring throw.
    ''' </summary>
    Public Shared Function FormatDateOrEmpty(value As Object) As String
        Try

            If value IsNot DBNull.Value And value <> DateTime.MinValue Then
                Return Format(value, CallerVerifier.GetString2(-1144116678)).Substring(0, 10)

            Else
                Return String.Empty

            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same rules as IsNullOrEmptyValue.
    ''' </summary>
    Public Shared Function IsBlankObject(value As Object) As Boolean
        Try

            If value Is Nothing Then Return True
            If value Is DBNull.Value Then Return True
            If value.ToString() = String.Empty Then Return True

            Return False

        Catch
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Ordinal, case-sensitive substring test; an empty argument on either side gives False. An
    ''' exception from a Nothing argument lands in the empty Catch, and the function ends returning
    ''' its default, False.
    ''' </summary>
    Public Shared Function ContainsText(text As String, searchText As String) As Boolean
        Try

            If text.Length = 0 Or searchText.Length = 0 Then Return False
            If text.Contains(searchText) Then Return True
            Return False

        Catch
        End Try

    End Function

    ''' <summary>
    ''' Lets the user pick a folder through an open-file dialog. Name validation and the file-exists
    ''' check are turned off and a fixed file name is prefilled, so the dialog accepts a folder
    ''' without a real file being chosen. The fixed name is stripped and the directory part kept;
    ''' the dialog repeats until that directory exists, and Cancel exits with an empty string.
    ''' </summary>
    Public Shared Function BrowseForFolder(initialFolder As String) As String
        Dim open_file_dialog As OpenFileDialog = New OpenFileDialog()

        Try
            Dim _destination_folder As String = String.Empty

            open_file_dialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144129627))
            open_file_dialog.InitialDirectory = initialFolder
            open_file_dialog.ValidateNames = False
            open_file_dialog.CheckFileExists = False
            open_file_dialog.CheckPathExists = True
            open_file_dialog.FileName = CallerVerifier.GetString2(-1144129684)

            Do
                If open_file_dialog.ShowDialog() = DialogResult.OK Then
                    _destination_folder = Path.GetDirectoryName(open_file_dialog.FileName.Replace(CallerVerifier.GetString2(-1144129684), String.Empty))
                Else
                    _destination_folder = String.Empty

                    Exit Do
                End If

            Loop Until _destination_folder.Length > 0 And Directory.Exists(_destination_folder)

            Return _destination_folder

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Same behaviour as BrowseForFolder, with a different translated title.
    ''' </summary>
    Public Shared Function BrowseForFolderUntilValid(initialFolder As String) As String
        Dim open_file_dialog As OpenFileDialog = New OpenFileDialog()

        Try
            Dim _destination_folder As String = String.Empty

            open_file_dialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144129676))
            open_file_dialog.InitialDirectory = initialFolder
            open_file_dialog.ValidateNames = False
            open_file_dialog.CheckFileExists = False
            open_file_dialog.CheckPathExists = True
            open_file_dialog.FileName = CallerVerifier.GetString2(-1144129684)

            Do
                If open_file_dialog.ShowDialog() = DialogResult.OK Then
                    _destination_folder = Path.GetDirectoryName(open_file_dialog.FileName.Replace(CallerVerifier.GetString2(-1144129684), String.Empty))
                Else
                    _destination_folder = String.Empty

                    Exit Do
                End If
            Loop Until _destination_folder.Length > 0 And Directory.Exists(_destination_folder)

            Return _destination_folder

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Shows an open dialog starting at MainMenuHelper.ServerAddress. And binds tighter than Or, so
    ''' the loop ends once an existing file is picked or whenever mustSelect is False. With
    ''' mustSelect True even Cancel reopens the dialog until an existing file is chosen.
    ''' </summary>
    Public Shared Function BrowseForOpenFile(mustSelect As Boolean, title As String) As String
        Dim _destination_file As String = String.Empty
        Dim open_file_dialog As OpenFileDialog = New OpenFileDialog()

        Try
            If title = String.Empty Then title = TranslationModule.Translate(CallerVerifier.GetString2(-1144129747))
            open_file_dialog.Title = title
            open_file_dialog.InitialDirectory = MainMenuHelper.ServerAddress
            open_file_dialog.Filter = CallerVerifier.GetString2(-1144129302)
            open_file_dialog.FilterIndex = 2

            Do
                If open_file_dialog.ShowDialog() = DialogResult.OK Then
                    _destination_file = open_file_dialog.FileName
                Else
                    _destination_file = String.Empty

                End If

            Loop Until _destination_file.Length > 0 And File.Exists(_destination_file) Or mustSelect = False

            Return _destination_file

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Starts in the current file's folder, or in initialFolder, or in MainMenuHelper.ServerAddress
    ''' when both are empty. Cancel keeps the previous value, so the current file comes back
    ''' unchanged when nothing new is picked; with mustSelect True the dialog reopens until an
    ''' existing file is chosen.
    ''' </summary>
    Public Shared Function BrowseForExistingFile(currentFile As String, mustSelect As Boolean, initialFolder As String) As String
        Dim _destination_file As String = String.Empty
        Dim open_file_dialog As OpenFileDialog = New OpenFileDialog()

        Try
            open_file_dialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144129316))

            If initialFolder = String.Empty Then initialFolder = MainMenuHelper.ServerAddress

            Dim _dirtorystr As String = initialFolder

            If currentFile.Length > 0 Then
                _dirtorystr = Path.GetDirectoryName(currentFile)
            End If

            open_file_dialog.InitialDirectory = _dirtorystr
            open_file_dialog.Filter = CallerVerifier.GetString2(-1144055222)
            open_file_dialog.FilterIndex = 2

            Do
                If open_file_dialog.ShowDialog() = DialogResult.OK Then
                    _destination_file = open_file_dialog.FileName
                End If

            Loop Until _destination_file.Length > 0 And File.Exists(_destination_file) Or mustSelect = False

            If _destination_file.Length > 0 Then
                Return _destination_file
            Else
                Return currentFile
            End If

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Works like BrowseForExistingFile, but the filter is built from a comma-separated extension
    ''' list, with one description-and-pattern entry per trimmed extension, and the first entry is
    ''' preselected.
    ''' </summary>
    Public Shared Function BrowseForFilteredFile(currentFile As String, extensions As String, mustSelect As Boolean, title As String, initialFolder As String) As String
        Dim _destination_file As String = String.Empty
        Dim open_file_dialog As OpenFileDialog = New OpenFileDialog()

        Try
            open_file_dialog.Title = TranslationModule.Translate(title)

            If initialFolder = String.Empty Then initialFolder = MainMenuHelper.ServerAddress

            Dim _dirtorystr As String = initialFolder

            If currentFile.Length > 0 Then
                _dirtorystr = Path.GetDirectoryName(currentFile)
            End If

            open_file_dialog.InitialDirectory = _dirtorystr
            open_file_dialog.Filter = String.Empty

            Dim _arr As String() = extensions.Split(","c)
            Dim _txt As String = String.Empty

            For _i = 0 To _arr.Length - 1
                _txt += CallerVerifier.GetString2(-1144130783) & _arr(_i).Trim() & CallerVerifier.GetString2(-1144130763) & _arr(_i).Trim() & CallerVerifier.GetString2(-1144116808)
            Next

            ' Drops the last character of the joined entries before assigning the filter.
            open_file_dialog.Filter = _txt.Remove(_txt.Length - 1, 1)
            open_file_dialog.FilterIndex = 1

            Do
                If open_file_dialog.ShowDialog() = DialogResult.OK Then
                    _destination_file = open_file_dialog.FileName
                End If

            Loop Until _destination_file.Length > 0 And File.Exists(_destination_file) Or mustSelect = False

            If _destination_file.Length > 0 Then
                Return _destination_file
            Else
                Return currentFile
            End If

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Multi-select dialog that returns every chosen path; Cancel gives an empty list and an error
    ''' gives Nothing.
    ''' </summary>
    Public Shared Function BrowseForMultipleFiles(title As String, currentFile As String, initialFolder As String) As List(Of String)
        Dim open_file_dialog As OpenFileDialog = New OpenFileDialog()

        Try
            Dim _filenames_list As New List(Of String)

            open_file_dialog.Title = TranslationModule.Translate(title)

            If initialFolder = String.Empty Then initialFolder = MainMenuHelper.ServerAddress

            Dim _dirtorystr As String = initialFolder

            If currentFile.Length > 0 Then
                _dirtorystr = Path.GetDirectoryName(currentFile)
            End If

            open_file_dialog.Multiselect = True
            open_file_dialog.InitialDirectory = _dirtorystr
            open_file_dialog.Filter = CallerVerifier.GetString2(-1144055222)
            open_file_dialog.FilterIndex = 2

            If open_file_dialog.ShowDialog() = DialogResult.OK Then

                For Each _files As String In open_file_dialog.FileNames
                    _filenames_list.Add(_files)
                Next

            End If

            Return _filenames_list

        Catch
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Save dialog with two filter entries built from the extension, the second preselected,
    ''' starting in the current file's folder or in MainMenuHelper.ServerAddress. The name is
    ''' returned exactly as chosen, with no extension added, and unlike ShowSaveFileDialog nothing
    ''' is remembered in the registry.
    ''' </summary>
    Public Shared Function BrowseForSaveFile(extension As String, currentFile As String) As String
        Dim save_file_dialog As SaveFileDialog = New SaveFileDialog()

        Try
            Dim _destination_file As String = String.Empty

            save_file_dialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144129316))

            Dim _init_dir As String = MainMenuHelper.ServerAddress

            If currentFile.Length > 0 Then
                _init_dir = Path.GetDirectoryName(currentFile)
                save_file_dialog.FileName = currentFile
            End If

            save_file_dialog.InitialDirectory = _init_dir
            save_file_dialog.Filter = CallerVerifier.GetString2(-1144130783) & extension & CallerVerifier.GetString2(-1144130763) & extension & CallerVerifier.GetString2(-1144129355) & extension & CallerVerifier.GetString2(-1144130763) & extension & String.Empty
            save_file_dialog.FilterIndex = 2

            If save_file_dialog.ShowDialog() = DialogResult.OK Then
                _destination_file = save_file_dialog.FileName
            End If

            Return _destination_file

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Same as BrowseForSaveFile, with the fixed general filter.
    ''' </summary>
    Public Shared Function BrowseForSaveFileSimple(currentFile As String) As String
        Dim save_file_dialog As SaveFileDialog = New SaveFileDialog()

        Try
            Dim _destination_file As String = String.Empty

            save_file_dialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144129316))

            Dim _init_dir As String = MainMenuHelper.ServerAddress

            If currentFile.Length > 0 Then
                _init_dir = Path.GetDirectoryName(currentFile)
                save_file_dialog.FileName = currentFile
            End If

            save_file_dialog.InitialDirectory = _init_dir
            save_file_dialog.Filter = CallerVerifier.GetString2(-1144055222)
            save_file_dialog.FilterIndex = 2

            If save_file_dialog.ShowDialog() = DialogResult.OK Then
                _destination_file = save_file_dialog.FileName
            End If

            Return _destination_file

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Shows an information box naming the field when the editor is empty and returns False; a
    ''' Nothing editor also gives False.
    ''' </summary>
    Public Shared Function ValidateRequiredTextBox(editor As DevExpress.XtraEditors.TextEdit, fieldCaption As String) As Boolean
        Try
            If editor.Text.Length = 0 Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144129384), fieldCaption), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True

        Catch
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Writes each line followed by a fixed line ending, encoded in code page 28597, replacing the
    ''' file. Errors are swallowed here, although WriteBytesWithCodePage shows its own message box
    ''' first.
    ''' </summary>
    Public Shared Sub WriteLinesToFile(fileName As String, lines As List(Of String))
        Try
            Dim _data As String = String.Empty

            For _i = 0 To lines.Count - 1
                _data += lines(_i) & CallerVerifier.GetString2(-1144108132)
            Next

            WriteBytesWithCodePage(fileName, _data, 28597)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the file with the content through File.CreateText, which writes UTF-8; failures
    ''' show the exception text in an error box.
    ''' </summary>
    Public Shared Sub WriteTextFile(fileName As String, content As String)
        Try
            Dim sStreamWriter As StreamWriter = File.CreateText(fileName)
            sStreamWriter.Write(content)
            sStreamWriter.Flush()
            sStreamWriter.Close()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Writes through a StreamWriter in the encoding named by the caller, creating or truncating
    ''' the file; StreamWriter emits that encoding's preamble, such as a byte order mark, when it
    ''' has one. An unknown encoding name raises before the file is touched and is reported in the
    ''' error box.
    ''' </summary>
    Public Shared Sub WriteTextFileWithEncodingName(fileName As String, content As String, encodingName As String)
        Try

            Dim _encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(encodingName)
            Dim _FileStream As New FileStream(fileName, FileMode.Create)
            ' Flushing the writer pushes its buffer into the stream before the stream is closed;
            ' closing only the FileStream without this flush would lose the buffered text.
            Dim _StreamWriter As New StreamWriter(_FileStream, _encoding)
            _StreamWriter.Write(content)
            _StreamWriter.Flush()
            _FileStream.Flush()
            _FileStream.Close()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, using DataImporter.DefaultEncoding.
    ''' </summary>
    Public Shared Sub WriteTextFileDefaultEncoding(fileName As String, content As String)
        Try

            Dim _FileStream As New FileStream(fileName, FileMode.Create)
            Dim _StreamWriter As New StreamWriter(_FileStream, DataImporter.DefaultEncoding)
            _StreamWriter.Write(content)
            _StreamWriter.Flush()
            _FileStream.Flush()
            _FileStream.Close()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with a caller-supplied Encoding object.
    ''' </summary>
    Public Shared Sub WriteTextWithEncoding(fileName As String, content As String, fileEncoding As System.Text.Encoding)
        Try

            Dim _FileStream As New FileStream(fileName, FileMode.Create)
            Dim _StreamWriter As New StreamWriter(_FileStream, fileEncoding)
            _StreamWriter.Write(content)
            _StreamWriter.Flush()
            _FileStream.Flush()
            _FileStream.Close()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Encodes the text with the given code page and writes the bytes directly, overwriting the
    ''' file. Encoding.GetBytes adds no preamble, so no byte order mark is written. Characters the
    ''' code page cannot represent are replaced according to the encoding's fallback, and failures
    ''' show an error box.
    ''' </summary>
    Public Shared Sub WriteBytesWithCodePage(fileName As String, content As String, codePage As Integer)
        Try

            Dim _FileStream As New FileStream(fileName, FileMode.Create)
            Dim _BinaryWriter As New BinaryWriter(_FileStream)
            Dim _encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(codePage)
            _BinaryWriter.Write(_encoding.GetBytes(content))
            _BinaryWriter.Flush()
            _BinaryWriter.Close()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Concatenates several files into one. Each source is read as code page 1253 and the output is
    ''' written in the named encoding, so the text is converted between the two. With
    ''' newLineAfterEach a line break follows each source's text, and errors show a timed alert.
    ''' </summary>
    Public Shared Sub MergeFilesToFile(fileName As String, sourceFiles As List(Of String), encodingName As String, newLineAfterEach As Boolean)
        Try

            Dim _encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(encodingName)
            Using _FileStream As New FileStream(fileName, FileMode.Create)
            Dim _StreamWriter As New StreamWriter(_FileStream, _encoding)

            For _i = 0 To sourceFiles.Count - 1
                ' A source that cannot be opened throws here and ends the merge; the Using block
                ' still closes the output file.
                Dim _StreamReader As New StreamReader(sourceFiles(_i), System.Text.Encoding.GetEncoding(1253))
                Dim _txt As String = _StreamReader.ReadToEnd()
                _StreamReader.Close()

                If newLineAfterEach Then
                    _StreamWriter.WriteLine(_txt)
                Else
                    _StreamWriter.Write(_txt)
                End If

            Next

            _StreamWriter.Flush()
            _FileStream.Flush()
            _FileStream.Close()
            End Using

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144129492) & ex.Message.ToString(), 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Encodes to UTF-8 and decodes again. Ordinary text comes back unchanged, while an unpaired
    ''' surrogate becomes the replacement character U+FFFD. Nothing raises inside the method and
    ''' gives an empty string after an alert.
    ''' </summary>
    Public Shared Function RoundTripUtf8(text As String) As String
        Try
            Dim _string As Byte() = System.Text.Encoding.UTF8.GetBytes(text)

            Return System.Text.Encoding.UTF8.GetString(_string)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144129479) & ex.Message.ToString(), 10000)
            Return String.Empty

        End Try

    End Function

    ''' <summary>
    ''' Round trip through DataImporter.DefaultEncoding, so characters that encoding cannot hold
    ''' come back as whatever its fallback substitutes.
    ''' </summary>
    Public Shared Function RoundTripDefaultEncoding(text As String) As String
        Try
            Dim _string As Byte() = DataImporter.DefaultEncoding.GetBytes(text)

            Return DataImporter.DefaultEncoding.GetString(_string)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144129526) & ex.Message.ToString(), 10000)
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Base64 of the text's UTF-8 bytes; a Nothing input triggers the alert and returns an empty
    ''' string.
    ''' </summary>
    Public Shared Function EncodeBase64Utf8(text As String) As String
        Try
            Dim toBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(text)

            Return Convert.ToBase64String(toBytes)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144129506) & ex.Message.ToString(), 10000)
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Inverse of EncodeBase64Utf8; input that is not valid Base64 raises FormatException, which
    ''' shows the alert and returns an empty string.
    ''' </summary>
    Public Shared Function DecodeBase64Utf8(text As String) As String
        Try
            Dim _frombytes As Byte() = Convert.FromBase64String(text)

            Return System.Text.Encoding.UTF8.GetString(_frombytes)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144129506) & ex.Message.ToString(), 10000)
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Opens the file with its associated program only when it exists and holds at least one byte;
    ''' failures are ignored.
    ''' </summary>
    Public Shared Sub OpenFileIfNotEmpty(fileName As String)
        Try
            If Not File.Exists(fileName) Then Return

            If GetFileSizeBytes(fileName) > 0 Then
                Process.Start(fileName)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the file only when it exists and is zero bytes long; errors are ignored.
    ''' </summary>
    Public Shared Sub DeleteIfEmptyFile(fileName As String)
        Try
            If Not File.Exists(fileName) Then Return

            If GetFileSizeBytes(fileName) = 0 Then
                My.Computer.FileSystem.DeleteFile(fileName)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Tries to open an existing file for exclusive reading and writing through the Visual Basic
    ''' file-number API and closes it again. A failure to open is taken to mean the file is locked,
    ''' and the function returns True.
    ''' </summary>
    Public Shared Function IsFileLocked(fileName As String) As Boolean
        If File.Exists(fileName) Then
            Try
                Dim _FileNumber As Short = FreeFile()
                FileOpen(_FileNumber, fileName, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(_FileNumber)

            Catch ex As Exception
                Return True
            End Try
        End If
    End Function

    ''' <summary>
    ''' Same exclusive-open test: True when the open succeeds, False with an alert when it fails,
    ''' and False for a missing file. Several readers below call this first, so when another process
    ''' holds the file they stop with this alert.
    ''' </summary>
    Public Shared Function IsFileAccessible(fileName As String) As Boolean
        If System.IO.File.Exists(fileName) Then
            Try
                Dim _FileNumber As Short = FreeFile()
                FileOpen(_FileNumber, fileName, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(_FileNumber)
                Return True

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
                Return False

            End Try

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Counts lines of non-zero length; lines holding only whitespace are counted. StreamReader's
    ''' default encoding is UTF-8 with byte-order-mark detection. An empty name, an inaccessible
    ''' file or an error gives 0.
    ''' </summary>
    Public Shared Function CountNonEmptyLines(fileName As String) As Integer
        Try

            If fileName.Length = 0 Then Return 0

            If IsFileAccessible(fileName) Then

                Dim _StreamReader As New System.IO.StreamReader(fileName)
                Dim _count As Integer = 0

                While Not _StreamReader.EndOfStream
                    Dim _rec As String = _StreamReader.ReadLine()
                    If _rec.Length > 0 Then _count += 1
                End While

                _StreamReader.Close()
                Return _count
            Else
                Return 0
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0

        End Try
    End Function

    Public Shared Function ReadLineAtIndex(fileName As String, lineNumber As Integer, showMessage As Boolean) As String
        Try
            If fileName.Length = 0 Then Return String.Empty

            If IsFileAccessible(fileName) Then

                Dim _StreamReader As New System.IO.StreamReader(fileName, System.Text.Encoding.GetEncoding(1253))
                Dim _count As Integer = 1

                While _count < lineNumber

                    If Not _StreamReader.EndOfStream Then
                        _StreamReader.ReadLine()
                        _count += 1
                    Else
                        _StreamReader.Close()
                        Return String.Empty
                    End If

                End While

                ' The line is also stored in the shared DataAccess.ControlTypeName, the same field
                ' ValidateRegistrationCode writes its query into.
                DataAccess.ControlTypeName = _StreamReader.ReadLine()

                _StreamReader.Close()
                Return DataAccess.ControlTypeName
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Replaces each of 22 fixed strings with the replacement, in list order. Each pass works on
    ''' the output of the earlier ones, so a replacement that contains a later token gets replaced
    ''' again. A Nothing text gives an empty string.
    ''' </summary>
    Public Shared Function ReplaceKnownTokens(text As String, replacement As String) As String
        Try

            Dim _default_chars As New List(Of String)(New String() {CallerVerifier.GetString2(-1144129041), CallerVerifier.GetString2(-1144074046), CallerVerifier.GetString2(-1144228239), CallerVerifier.GetString2(-1144074055), CallerVerifier.GetString2(-1144129049), CallerVerifier.GetString2(-1144074022), CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144129025), CallerVerifier.GetString2(-1144129033), CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144129073), CallerVerifier.GetString2(-1144069676), CallerVerifier.GetString2(-1144025380), CallerVerifier.GetString2(-1144129081), CallerVerifier.GetString2(-1144066343), CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144116808), CallerVerifier.GetString2(-1144129057), CallerVerifier.GetString2(-1144129065), CallerVerifier.GetString2(-1144194814), CallerVerifier.GetString2(-1144032447), CallerVerifier.GetString2(-1144032423)})

            For _i = 0 To _default_chars.Count - 1
                text = text.Replace(_default_chars(_i), replacement)
            Next

            Return text

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Reads the whole file, replaces every occurrence of oldText and writes the result back
    ''' through WriteTextFile. The file is read as UTF-8 unless a byte order mark says otherwise and
    ''' is written as UTF-8, so a file in another encoding comes back in UTF-8. The notice appears
    ''' whenever showMessage is set, whether or not anything matched.
    ''' </summary>
    Public Shared Sub ReplaceTextInFile(fileName As String, oldText As String, newText As String, showMessage As Boolean)
        Try
            If Not IsFileAccessible(fileName) Then Return

            Dim _StreamReader As New System.IO.StreamReader(fileName)
            Dim _RowText As String = _StreamReader.ReadToEnd()
            _StreamReader.Close()

            _RowText = _RowText.Replace(oldText, newText)
            WriteTextFile(fileName, _RowText)

            If showMessage Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144129105)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            If showMessage Then
                XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Inserts, before a fixed marker string, each given line that does not already appear anywhere
    ''' in the file, then rewrites the file in the named encoding. Returns True only when something
    ''' was written.
    ''' </summary>
    Public Shared Function AppendMissingLines(fileName As String, lines As List(Of String), encodingName As String) As Boolean
        Try

            If Not IsFileAccessible(fileName) Then Return False

            Dim _text As String
            Dim _StreamReader As New System.IO.StreamReader(fileName, System.Text.Encoding.GetEncoding(encodingName))

            _text = _StreamReader.ReadToEnd()
            _StreamReader.Close()

            ' The marker must be found after index 0; a file that begins with the marker, or lacks
            ' it, is left untouched and gives False.
            Dim _pos = _text.IndexOf(CallerVerifier.GetString2(-1144129182))

            If _pos > 0 Then
                Dim _add_txt = String.Empty
                Dim _pos_new As Integer

                For _i = 0 To lines.Count - 1
                    ' Presence is a substring test over the whole text, so a line already
                    ' contained in a longer line counts as present.
                    _pos_new = _text.IndexOf(lines(_i))

                    If _pos_new = -1 Then
                        _add_txt += lines(_i) & CallerVerifier.GetString2(-1144108132)
                    End If

                Next

                If _add_txt.Length > 0 Then
                    Dim _encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(encodingName)
                    Dim _FileStream As New FileStream(fileName, FileMode.Create)
                    Dim _StreamWriter As New StreamWriter(_FileStream, _encoding)

                    Dim _end_txt As String
                    ' The new text is everything before the marker, then the added lines, then the
                    ' marker itself; anything after the marker text is not written back. WriteLine
                    ' adds a line ending after the marker.
                    _end_txt = _text.Substring(0, _pos) & _add_txt & CallerVerifier.GetString2(-1144129182)

                    _StreamWriter.WriteLine(_end_txt)
                    _StreamWriter.Flush()
                    _FileStream.Flush()
                    _FileStream.Close()

                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144129167) & ex.Message.ToString(), 10000)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' True when no link of the sub-item is visible, including when it has no links at all.
    ''' </summary>
    Public Shared Function HasNoVisibleLinks(subItem As DevExpress.XtraBars.BarSubItem) As Boolean
        For Each _link As DevExpress.XtraBars.BarItemLink In subItem.ItemLinks
            If _link.Visible Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Empty text becomes DBNull, for database values; other text goes through Int32.Parse, which
    ''' raises FormatException or OverflowException to the caller.
    ''' </summary>
    Public Shared Function ParseIntOrNull(text As String) As Object
        If text.Length = 0 Then
            Return DBNull.Value
        Else
            Return Int32.Parse(text)
        End If
    End Function

    ''' <summary>
    ''' Empty text becomes 0; other text must parse, or Int32.Parse raises.
    ''' </summary>
    Public Shared Function ParseIntOrDefault(text As String) As Integer
        If text.Length = 0 Then Return 0
        Return Int32.Parse(text)
    End Function

    ''' <summary>
    ''' A checked editor yields the text of DataAccess.ExportFolderName, an unchecked one a fixed
    ''' default string.
    ''' </summary>
    Public Shared Function GetCheckedValueText(checkEdit As CheckEdit, unused As Boolean) As String
        Try
            If checkEdit.Checked Then Return DataAccess.ExportFolderName.ToString() Else Return CallerVerifier.GetString2(-1144099316)
        Catch
            Return CallerVerifier.GetString2(-1144099316)
        End Try
    End Function

    ''' <summary>
    ''' Non-empty text goes through NormalizeDecimalPoint, which may show its own error box; empty
    ''' text yields one of two fixed strings depending on nullWhenEmpty.
    ''' </summary>
    Public Shared Function GetValidatedText(editor As DevExpress.XtraEditors.TextEdit, nullWhenEmpty As Boolean) As String
        Try
            If editor.Text.Length > 0 Then Return NormalizeDecimalPoint(editor.Text)
            If nullWhenEmpty Then Return CallerVerifier.GetString2(-1144129202)
            Return CallerVerifier.GetString2(-1144099316)

        Catch
            Return CallerVerifier.GetString2(-1144099316)

        End Try
    End Function

    ''' <summary>
    ''' Quotes and escapes non-empty editor text, with the fixed prefix when isUnicode is set. Empty
    ''' text gives the fallback string or another fixed string depending on nullWhenEmpty, and
    ''' errors give the fallback.
    ''' </summary>
    Public Shared Function BuildTextLiteral(editor As DevExpress.XtraEditors.TextEdit, nullWhenEmpty As Boolean, isUnicode As Boolean) As String
        Try

            If editor.Text.Length > 0 Then Return IIf(isUnicode, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & editor.Text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247)
            If nullWhenEmpty Then Return CallerVerifier.GetString2(-1144129202)
            Return CallerVerifier.GetString2(-1144100244)

        Catch
            Return CallerVerifier.GetString2(-1144129202)

        End Try
    End Function

    ''' <summary>
    ''' Performs the same check as ValidateRequiredTextBox but returns String, so callers receive
    ''' the text "True" or "False" from the implicit conversion.
    ''' </summary>
    Public Shared Function CheckTextRequired(editor As DevExpress.XtraEditors.TextEdit, fieldCaption As String) As String
        Try
            If editor.Text.Length = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144129189) & fieldCaption & CallerVerifier.GetString2(-1144129246), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the value's text when GridHelper.ValidateSearchLookUpEdit accepts the editor, and an
    ''' empty string otherwise.
    ''' </summary>
    Public Shared Function GetSearchLookUpText(lookUp As SearchLookUpEdit) As String
        If GridHelper.ValidateSearchLookUpEdit(lookUp, String.Empty, False, False) Then Return lookUp.EditValue.ToString() Else Return String.Empty
    End Function

    ''' <summary>
    ''' Accepted values come back as text; otherwise the result is the fallback string when
    ''' nullWhenEmpty is set, or an empty string.
    ''' </summary>
    Public Shared Function GetLookUpValueOrNull(lookUp As LookUpEdit, nullWhenEmpty As Boolean) As String
        If GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, False) Then
            Return lookUp.EditValue.ToString()
        ElseIf nullWhenEmpty Then
            Return CallerVerifier.GetString2(-1144224437)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Wraps the accepted value in a fixed quote string; an editor that is not accepted gives the
    ''' fallback string or another fixed string.
    ''' </summary>
    Public Shared Function GetLookUpQuoted(lookUp As LookUpEdit, nullWhenEmpty As Boolean) As String
        If GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, False) Then
            Return CallerVerifier.GetString2(-1144101247) & lookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144101247)
        ElseIf nullWhenEmpty Then
            Return CallerVerifier.GetString2(-1144224437)
        Else
            Return CallerVerifier.GetString2(-1144100244)
        End If
    End Function

    ''' <summary>
    ''' Passes True as the fourth validation argument, unlike the other look-up helpers here.
    ''' </summary>
    Public Shared Function GetLookUpValueText(lookUp As LookUpEdit) As String
        If GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, True) Then Return lookUp.EditValue.ToString() Else Return String.Empty
    End Function

    ''' <summary>
    ''' Builds a pattern from a fixed prefix plus one zero per allowed decimal: with
    ''' FormLauncher.MaxDecimals at 3, the prefix is followed by 000. The formatted amount then goes
    ''' through NormalizeDecimalPoint, which turns commas into dots.
    ''' </summary>
    Public Shared Function FormatMoney(amount As Decimal) As String
        Return NormalizeDecimalPoint(Format(amount, CallerVerifier.GetString2(-1144129255) + New String("0"c, CInt(FormLauncher.MaxDecimals))))
    End Function

    ''' <summary>
    ''' Wraps the amount's text, after NormalizeDecimalPoint, in one of two pairs of fixed strings
    ''' chosen by DataAccess.IsDirty. The Decimal becomes text under the current culture before its
    ''' commas become dots.
    ''' </summary>
    Public Shared Function FormatCurrencyWithSymbol(amount As Decimal) As String
        If DataAccess.IsDirty Then Return CallerVerifier.GetString2(-1144129264) + NormalizeDecimalPoint(amount) + CallerVerifier.GetString2(-1144128788) Else Return CallerVerifier.GetString2(-1144128772) + NormalizeDecimalPoint(amount) + CallerVerifier.GetString2(-1144100262)
    End Function

    ''' <summary>
    ''' The default DateTime, which is also the value when the argument is omitted, is replaced by a
    ''' fixed substitute before formatting. The value is then formatted with one of two
    ''' pattern-and-delimiter sets chosen by DataAccess.IsDirty.
    ''' </summary>
    Public Shared Function FormatDateQuoted(Optional value As DateTime = Nothing) As String
        If value = New DateTime() OrElse value = New DateTime(1, 1, 1) Then
            value = New DateTime(1900, 1, 1)
        End If

        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1144128824) + value.ToString(CallerVerifier.GetString2(-1144128805)) + CallerVerifier.GetString2(-1144128863)
        Else
            Return CallerVerifier.GetString2(-1144074046) + value.ToString(CallerVerifier.GetString2(-1144128844)) + CallerVerifier.GetString2(-1144074046)
        End If
    End Function

    ''' <summary>
    ''' Picks length characters from a fixed list, each by an index from 0 to 9, since Random.Next
    ''' excludes its upper bound. A length of 0 gives an empty string, and each call creates a new
    ''' Random.
    ''' </summary>
    Public Shared Function GenerateRandomDigits(length As Byte) As String
        Dim valid_chars As String = CallerVerifier.GetString2(-1144128878)
        Dim rnd As New Random()
        Dim sb As New System.Text.StringBuilder()

        For i As Integer = 1 To length
            Dim r As Integer = rnd.Next(0, 10)
            sb.Append(valid_chars, r, 1)
        Next

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Random.Next(32, 126) excludes 126, so the characters come from codes 32 through 125.
    ''' </summary>
    Public Shared Function GenerateRandomAsciiText(length As Integer) As String
        Dim randomString As String = String.Empty

        Dim r As New Random()

        For i As Integer = 1 To length
            randomString += ChrW(r.Next(32, 126))
        Next

        Return randomString
    End Function

    ''' <summary>
    ''' Picks characters from anywhere in the fixed list and uppercases them when asked. The
    ''' arguments are ByRef but are never assigned here, so the callers' variables keep their
    ''' values.
    ''' </summary>
    Public Shared Function GenerateRandomLetters(ByRef length As Integer, ByRef upperCase As Boolean) As String
        Dim rnd As New Random()
        Dim valid_chars As Char() = CallerVerifier.GetString2(-1144128927).ToCharArray()
        Dim y As Integer
        Dim tmp As String = String.Empty

        For y = 0 To length - 1
            tmp += valid_chars(rnd.Next(valid_chars.Length))
        Next

        Return IIf(upperCase, tmp.ToUpper(), tmp)
    End Function

    ''' <summary>
    ''' Concatenates the prefix, MainMenuHelper.CurrentUser and the number left-padded with zeros to
    ''' MainMenuHelper.PollInterval digits; LoadRegionalSettings sets both fields. With prefix A,
    ''' user 7, number 42 and width 5 the result is A700042. A number longer than the width is kept
    ''' whole.
    ''' </summary>
    Public Shared Function BuildPaddedCode(prefix As String, number As Long) As String
        Return prefix & MainMenuHelper.CurrentUser & number.ToString().PadLeft(MainMenuHelper.PollInterval, "0"c)
    End Function

    ''' <summary>
    ''' Random.Next(0, 35) returns 0 through 34, so only the first 35 characters of the fixed list
    ''' are ever picked.
    ''' </summary>
    Public Shared Function GenerateRandomAlphanumeric(length As Byte) As String
        Dim valid_chars As String = CallerVerifier.GetString2(-1144128965)
        Dim rnd As New Random()
        Dim sb As New System.Text.StringBuilder()

        For i As Integer = 1 To length
            Dim r As Integer = rnd.Next(0, 35)
            sb.Append(valid_chars, r, 1)
        Next

        Return sb.ToString()
    End Function

    Public Shared Sub OpenTextInDefaultEditor(content As String)
        Try
            Dim tmpFile As String = Path.Combine(Path.GetTempPath(), CallerVerifier.GetString2(-1144129008))
            File.WriteAllText(tmpFile, content)
            Process.Start(New ProcessStartInfo(tmpFile) With {
              .UseShellExecute = True
            })
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144128520) & ex.Message.ToString(), 10000)

        End Try
    End Sub

    Public Shared Sub LoadHtmlIntoBrowser(browser As WebBrowser, html As String)
        Try
            If browser.Document Is Nothing Then
                browser.DocumentText = html
            Else
                browser.Document.OpenNew(True)
                browser.Document.Write(html)
            End If
            Application.DoEvents()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144133941) & ex.Message.ToString(), 10000)

        End Try
    End Sub

    Public Shared Async Sub LoadHtmlIntoWebView(webView As Microsoft.Web.WebView2.WinForms.WebView2, html As String)

        Try

            Await webView.EnsureCoreWebView2Async()
            webView.NavigateToString(html)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144133941) & ex.Message.ToString(), 10000)

        End Try

    End Sub

    Public Shared Async Function ReadWebViewResultAsync(webView As Microsoft.Web.WebView2.WinForms.WebView2) As Task(Of String)

        Try

            Dim script As String = CallerVerifier.GetString2(-1144133952)
            Dim json As String = Await webView.CoreWebView2.ExecuteScriptAsync(script)
            Return System.Text.Json.JsonSerializer.Deserialize(Of String)(json)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144133941) & ex.Message.ToString(), 10000)
            Return String.Empty

        End Try

    End Function

    Public Shared Sub SaveDataSetAsXml(data As DataSet, fileName As String, showNotice As Boolean)
        Try
            Dim _text_writer As New Xml.XmlTextWriter(fileName, System.Text.Encoding.Unicode)
            data.WriteXml(_text_writer, XmlWriteMode.WriteSchema)
            _text_writer.Flush()
            _text_writer.Close()

            If showNotice Then
                GridHelper.ShowWarningNotice(String.Empty)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144128523) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Sub SaveDataTableAsXml(table As DataTable, fileName As String, showNotice As Boolean)
        Try
            Dim _text_writer As New Xml.XmlTextWriter(fileName, System.Text.Encoding.Unicode)
            table.WriteXml(_text_writer, XmlWriteMode.WriteSchema)
            _text_writer.Flush()
            _text_writer.Close()

            If showNotice Then
                GridHelper.ShowWarningNotice(String.Empty)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144128523) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Function RemoveFormattingChars(text As String, replacement As String) As String
        Return text.Replace(CallerVerifier.GetString2(-1144128574), replacement).Replace(CallerVerifier.GetString2(-1144025380), replacement).Replace(CallerVerifier.GetString2(-1144128551), replacement).Replace(CallerVerifier.GetString2(-1144129049), replacement).Replace(CallerVerifier.GetString2(-1144069676), replacement).Replace(CallerVerifier.GetString2(-1144129073), replacement).Replace(CallerVerifier.GetString2(-1144032447), replacement).Replace(CallerVerifier.GetString2(-1144032423), replacement).Replace(CallerVerifier.GetString2(-1144116808), replacement).Trim()
    End Function

    Public Shared Function FormatDateTimeNoShift(value As Date, hourOffset As Byte, sameDay As Boolean) As String
        Try
            Return FormatShiftedDate(value, CByte(ServiceRegistry.GetMainForm2().HourOffset), True) & CallerVerifier.GetString2(-1144118488) & FormatShiftedTime(value, CByte(ServiceRegistry.GetMainForm2().HourOffset), True)
        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Function FormatDateTimeNextDay(value As Date, hourOffset As Byte, sameDay As Boolean) As String
        Try
            Return FormatShiftedDate(value, CByte(ServiceRegistry.GetMainForm2().HourOffset), False) & CallerVerifier.GetString2(-1144118488) & FormatShiftedTime(value, CByte(ServiceRegistry.GetMainForm2().HourOffset), False)
        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Function FormatShiftedDate(value As Date, hourOffset As Byte, sameDay As Boolean) As String
        Try

            If Not sameDay Then value = value.AddDays(1)
            value = value.AddHours(hourOffset)

            Return Format(value, CallerVerifier.GetString2(-1144001026))

        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Function FormatShiftedTime(value As Date, hourOffset As Byte, sameDay As Boolean) As String
        Try

            If Not sameDay Then value = value.AddDays(1)
            value = value.AddHours(hourOffset)

            Return Format(value, CallerVerifier.GetString2(-1144210147))

        Catch
            Return CallerVerifier.GetString2(-1144128559)
        End Try
    End Function

    Public Shared Sub LoadRegionalSettings()
        Try
            MainMenuHelper.PollInterval = CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144128595), CallerVerifier.GetString2(-1144116718)))
            MainMenuHelper.CurrentUser = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144128591), String.Empty)

            If MainMenuHelper.PollInterval <= 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144128633)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            If MainMenuHelper.CurrentUser.Trim = String.Empty Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144128333)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch
        End Try
    End Sub

    Public Shared Sub WriteRegistryFlag(newValue As Long, mode As Long, showMessages As Boolean)
        Try

            Dim _registry_key As RegistryKey = Registry.LocalMachine
            Dim _TcpTimedWaitDelay As String

            If Environment.Is64BitOperatingSystem Then

                _registry_key = _registry_key.OpenSubKey(CallerVerifier.GetString2(-1144128080), True)
                _TcpTimedWaitDelay = CallerVerifier.GetString2(-1144128141)

            Else

                _registry_key = _registry_key.OpenSubKey(CallerVerifier.GetString2(-1144128177), True)
                _TcpTimedWaitDelay = CallerVerifier.GetString2(-1144128194)

            End If

            If _registry_key Is Nothing Then

                If showMessages Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144128246)) & CallerVerifier.GetString2(-1144118488) & _TcpTimedWaitDelay, 10000)
                End If

            ElseIf mode = 0 Then

                _registry_key.SetValue(CallerVerifier.GetString2(-1144127805), newValue, RegistryValueKind.DWord)

                If showMessages Then
                    GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1144127787)) & _TcpTimedWaitDelay)
                End If

            ElseIf mode > 0 Then

                If _registry_key.GetValue(CallerVerifier.GetString2(-1144127805), 0) > 1 Then

                    _registry_key.SetValue(CallerVerifier.GetString2(-1144127805), newValue, RegistryValueKind.DWord)

                    If showMessages Then
                        GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1144127787)) & _TcpTimedWaitDelay)
                    End If

                End If

            End If

        Catch ex As Exception
            If showMessages Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144127824) & ex.Message.ToString(), 10000)
            End If
        End Try
    End Sub

    Public Shared Function FormatElapsedSeconds(seconds As Double) As String
        If seconds < 60 Then
            Return String.Format(CallerVerifier.GetString2(-1144127859), seconds)
        ElseIf seconds < 3600 Then
            Return String.Format(CallerVerifier.GetString2(-1144127844), (seconds / 60))
        ElseIf seconds < 216000 Then
            Return String.Format(CallerVerifier.GetString2(-1144127901), (seconds / 3600))
        ElseIf seconds < 5184000 Then
            Return String.Format(CallerVerifier.GetString2(-1144127887), (seconds / 86400))
        Else
            Return String.Format(CallerVerifier.GetString2(-1144127929), (seconds / 31536000))
        End If
    End Function

    Public Shared Function FormatDurationFromSeconds(seconds As Double) As String
        Return New TimeSpan(0, 0, CInt(seconds)).ToString(CallerVerifier.GetString2(-1144127916))
    End Function

    Public Shared Function RemoveAllSpaces(text As String) As String
        While text.Contains(CallerVerifier.GetString2(-1144118488))
            text = text.Replace(CallerVerifier.GetString2(-1144118488), String.Empty)
        End While

        Return text
    End Function

    Public Shared Function ReplaceDoubleSpaces(text As String) As String
        While text.Contains(CallerVerifier.GetString2(-1144118764))
            text = text.Replace(CallerVerifier.GetString2(-1144118764), CallerVerifier.GetString2(-1144118488))
        End While

        Return text
    End Function

    Public Shared Function EnsureWrapped(text As String) As String
        If text.StartsWith(CallerVerifier.GetString2(-1144185877)) And text.EndsWith(CallerVerifier.GetString2(-1144186110)) Then
            Return text
        Else
            Return CallerVerifier.GetString2(-1144185877) & text & CallerVerifier.GetString2(-1144186110)
        End If
    End Function

    Public Shared Function RemoveWrapper(text As String) As String
        Return text.Replace(CallerVerifier.GetString2(-1144185877), String.Empty).Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
    End Function

    Public Shared Sub PlaySoundFile(fileName As String, showErrors As Boolean)
        Try
            If fileName.Length = 0 Then
                If showErrors Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144127944)), 10000)
                End If

                Return
            End If

            If Not File.Exists(fileName) Then
                If showErrors Then
                    GridHelper.ShowTimedAlert(String.Format(CallerVerifier.GetString2(-1144127573), fileName), 10000)
                End If

                Return
            End If

            Dim _sound_player As New Media.SoundPlayer(fileName)
            _sound_player.Play()

        Catch ex As Exception
            If showErrors Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144127664) & ex.Message.ToString(), 10000)
            End If
        End Try
    End Sub

    Public Shared Function GetFileSizeBytes(fileName As String) As Long
        Try

            If Not System.IO.File.Exists(fileName) Then Return 0

            Dim _FileInfo As New System.IO.FileInfo(fileName)
            Return _FileInfo.Length

        Catch
            Return 0
        End Try
    End Function

    Public Shared Function FormatByteSize(bytes As Double) As String
        If bytes < 1024 Then
            Return String.Format(CallerVerifier.GetString2(-1144127699), bytes)
        ElseIf bytes < 1048576 Then
            Return String.Format(CallerVerifier.GetString2(-1144127682), (bytes / 1024))
        ElseIf bytes < 1073741824 Then
            Return String.Format(CallerVerifier.GetString2(-1144127730), (bytes / 1048576))
        ElseIf bytes < 1099511627776 Then
            Return String.Format(CallerVerifier.GetString2(-1144127714), (bytes / 1073741824))
        Else
            Return String.Format(CallerVerifier.GetString2(-1144143634), (bytes / 1099511627776))
        End If
    End Function

    Public Shared Function ZeroToDbNull(value As Object)
        Try
            If value Is Nothing Then Return DBNull.Value
            If Convert.ToInt32(value) = 0 Then Return DBNull.Value
            Return Convert.ToInt32(value)
        Catch
            Return DBNull.Value
        End Try
    End Function

    Public Shared Function ParseColorName(colorName As String) As Color
        Dim _color As Color = System.Drawing.Color.Empty
        Dim _colorConverter As New ColorConverter()

        Try

            _color = CType(_colorConverter.ConvertFromString(colorName), Color)

        Catch
        End Try

        Return _color
    End Function

    Public Shared Function PrefixWithTimestamp(text As String, suffix As String) As String
        Try
            Return Now.ToString() & New String(Chr(32), 3) & text & suffix
        Catch
            Return text
        End Try
    End Function

    Public Shared Function GetRandomInRange(minValue As Integer, maxValue As Integer) As Integer
        Static Generator As New Random()
        Return Generator.Next(minValue, maxValue)
    End Function

    Public Shared Function FixedWidthUpper(text As String) As String
        Try
            If text.Length > 20 Then
                text = text.Substring(0, 20)
            Else
                text = text.PadRight(20, Chr(32))
            End If
            Return text.ToUpper

        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Sub OpenEditorForm(editor As DevExpress.XtraEditors.TextEdit, title As String, numericOnly As Boolean, grid As GridView, isPassword As Boolean, isMultiline As Boolean, maxLength As Integer, selectAll As Boolean, dateEditor As DevExpress.XtraEditors.DateEdit)
        Try
            Dim _form As New VirtualKeyboardForm(editor, title, numericOnly, grid, isPassword, isMultiline, False, maxLength, selectAll, dateEditor)

            My.Forms.AppHost.AddOwnedForm(_form)
            _form.Show()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Public Shared Sub ToggleColumnEditable(view As GridView, columnName As String, isProtected As Boolean, hasRight As Boolean)
        Try
            If MainMenuHelper.IsConfigured And isProtected And hasRight Then
                view.Columns(columnName).ColumnEdit = GridHelper.CreatePasswordTextEdit(True, 0)
                view.Columns(columnName).OptionsColumn.AllowEdit = False
            Else
                view.Columns(columnName).ColumnEdit = Nothing
                view.Columns(columnName).OptionsColumn.AllowEdit = True
            End If

        Catch
        End Try
    End Sub

    Public Shared Sub TogglePasswordMask(editor As TextEdit)
        Try
            If editor.Properties.PasswordChar = CallerVerifier.GetString2(-1144129049) Then
                editor.Properties.PasswordChar = ControlChars.NullChar
            Else
                editor.Properties.PasswordChar = "*"c
            End If

        Catch
        End Try
    End Sub

    Public Shared Sub ApplyPasswordPolicy(editor As TextEdit, isProtected As Boolean, hasRight As Boolean, allowTrial As Boolean)
        Try
            If MainMenuHelper.IsConfigured And isProtected And hasRight Then
                If MainMenuHelper.IsTrialLicense And allowTrial Then
                    editor.Properties.UseSystemPasswordChar = False
                    editor.Properties.PasswordChar = ControlChars.NullChar
                    editor.Properties.ReadOnly = False
                Else
                    editor.Properties.UseSystemPasswordChar = True
                    editor.Properties.PasswordChar = "*"c
                    editor.Properties.ReadOnly = True
                End If
            Else
                editor.Properties.UseSystemPasswordChar = False
                editor.Properties.PasswordChar = ControlChars.NullChar
                editor.Properties.ReadOnly = False
            End If

        Catch
        End Try
    End Sub

    Public Shared Function GetPasswordPolicyFlag(isProtected As Boolean, allowTrial As Boolean)
        Try
            If MainMenuHelper.IsConfigured And isProtected Then
                If MainMenuHelper.IsTrialLicense And allowTrial Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If

        Catch
            Return False
        End Try
    End Function

    Public Shared Sub ApplyLookUpPasswordPolicy(lookUp As LookUpEdit, isProtected As Boolean, hasRight As Boolean)
        Try
            If MainMenuHelper.IsConfigured And isProtected And hasRight Then
                lookUp.Properties.UseSystemPasswordChar = True
                lookUp.Properties.PasswordChar = "*"c
                lookUp.Properties.ReadOnly = True
            Else
                lookUp.Properties.UseSystemPasswordChar = False
                lookUp.Properties.PasswordChar = ControlChars.NullChar
                lookUp.Properties.ReadOnly = False
            End If

        Catch
        End Try
    End Sub

    Public Shared Function GetLocalIpAddress() As String
        Dim IP__1 As System.Net.IPAddress() = New System.Net.IPAddress(25) {}
        Dim strHostName As String
        strHostName = System.Net.Dns.GetHostName
        IP__1 = System.Net.Dns.GetHostEntry(strHostName).AddressList
        Return (IP__1(0).ToString)
    End Function

    Public Shared Sub SetOtherFormsVisible(keepForm As XtraForm, visible As Boolean)
        Try
            For _i = My.Application.OpenForms.Count - 1 To 0 Step -1
                If My.Application.OpenForms(_i) IsNot keepForm Then My.Application.OpenForms(_i).Visible = visible
            Next

        Catch
        End Try
    End Sub

    Public Shared Sub EnsureDirectoryExists(folder As String)
        Try
            If Not Directory.Exists(folder) Then
                Directory.CreateDirectory(folder)
            End If

        Catch ex As IOException
        End Try
    End Sub

    Public Shared Function TryMoveFile(sourceFile As String, targetFile As String) As Boolean
        Try
            Dim retry As Boolean = True

            While retry
                Try
                    File.Move(sourceFile, targetFile)
                    retry = False

                Catch
                    Return False

                End Try
            End While

            Return True

        Catch
            Return False
        End Try
    End Function

    Public Shared Sub ApplyTooltipDelay()
        Try
            Dim _value As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144143618), CallerVerifier.GetString2(-1144099316)))

            If _value > 0 Then
                My.Forms.AppHost.DefaultToolTipController1.DefaultController.AutoPopDelay = _value
            End If

        Catch
        End Try
    End Sub

    Public Shared Sub BindGridToTable(view As DevExpress.XtraGrid.Views.Grid.GridView, table As DataTable, dataMember As String)
        With view.GridControl

            .BeginUpdate()

            Try
                view.Columns.Clear()
                view.GridControl.DataSource = Nothing

                .DataSource = table

                If dataMember.Length > 0 Then
                    view.GridControl.DataMember = dataMember
                End If

                .EndUpdate()

            Catch
            End Try
        End With
    End Sub

    Public Shared Sub BindGridToDataSet(view As DevExpress.XtraGrid.Views.Grid.GridView, data As DataSet, dataMember As String)
        With view.GridControl

            .BeginUpdate()

            Try
                view.Columns.Clear()
                view.GridControl.DataSource = Nothing

                .DataSource = data

                .DataMember = dataMember
                .EndUpdate()

            Catch
            End Try
        End With
    End Sub

    Public Shared Function GetGreekWeekdayName(value As Date) As String
        Select Case CInt(value.DayOfWeek)
            Case 1
                Return CallerVerifier.GetString2(-1144131298)
            Case 2
                Return CallerVerifier.GetString2(-1144130847)
            Case 3
                Return CallerVerifier.GetString2(-1144130832)
            Case 4
                Return CallerVerifier.GetString2(-1144130853)
            Case 5
                Return CallerVerifier.GetString2(-1144130904)
            Case 6
                Return CallerVerifier.GetString2(-1144130889)
            Case 0
                Return CallerVerifier.GetString2(-1144130918)
            Case Else
                Return CallerVerifier.GetString2(-1144131298)
        End Select
    End Function

    Public Shared Sub DeleteDirectoryContents(folder As String, deleteRoot As Boolean)
        Try
            If Directory.Exists(folder) Then
                For Each _file As String In Directory.GetFiles(folder)
                    File.Delete(_file)
                Next

                For Each _folder As String In Directory.GetDirectories(folder)
                    DeleteDirectoryContents(_folder, deleteRoot)
                Next

                If deleteRoot Then
                    Directory.Delete(folder)
                End If

            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144143674) & folder & CallerVerifier.GetString2(-1144143711), 10000)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144143738) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Sub EnsureDataFolder(clearContents As Boolean)
        Try
            Dim _pfiles_folder As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty)

            If _pfiles_folder = String.Empty Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144005980), CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty), CallerVerifier.GetString2(-1144143716)), RegistryValueKind.String)
                _pfiles_folder = CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty), CallerVerifier.GetString2(-1144143716))
                Directory.CreateDirectory(_pfiles_folder)
            Else
                If Not Directory.Exists(_pfiles_folder) Then
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144005980), CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty), CallerVerifier.GetString2(-1144143716)), RegistryValueKind.String)
                    _pfiles_folder = CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty), CallerVerifier.GetString2(-1144143716))
                    Directory.CreateDirectory(_pfiles_folder)
                Else
                    If clearContents Then
                        DeleteDirectoryContents(_pfiles_folder, False)
                    End If

                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144143767) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Function GetOrCreateFolder() As String
        Try
            Dim _vafiles_folder As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty)
            Dim _pafiles_folder As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty)

            If _pafiles_folder = String.Empty Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144005980), CombinePathSegments(_vafiles_folder, CallerVerifier.GetString2(-1144143716)), RegistryValueKind.String)
                _pafiles_folder = CombinePathSegments(_vafiles_folder, CallerVerifier.GetString2(-1144143716))
            End If

            If Not Directory.Exists(_pafiles_folder) Then
                Directory.CreateDirectory(_pafiles_folder)
            End If

            Return _pafiles_folder

        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Function GetOrCreateAppFolder() As String
        Try
            Dim _vafiles_folder As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132305), String.Empty)
            Dim _tmp_upgrade_folder As String = CombinePathSegments(_vafiles_folder, CallerVerifier.GetString2(-1144143770))

            If Not Directory.Exists(_tmp_upgrade_folder) Then
                Directory.CreateDirectory(_tmp_upgrade_folder)
            End If

            Return _tmp_upgrade_folder

        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Function IsUrlReachable(url As String) As Boolean
        Dim _web_request As WebRequest = System.Net.WebRequest.Create(url)
        _web_request.Method = CallerVerifier.GetString2(-1144143748)

        Try
            Using _web_response As HttpWebResponse = _web_request.GetResponse()

            If _web_response.StatusCode.ToString() = CallerVerifier.GetString2(-1144143799) Then
                Return True
            Else
                Return False
            End If
            End Using

        Catch
            Return False

        End Try
    End Function

    Public Shared Sub WriteOptionalXmlElement(writer As System.Xml.XmlTextWriter, elementName As String, value As Object, attributeName As String, attributeValue As String, skipEmpty As Boolean)
        Try
            If skipEmpty Then
                If ToNullIfEmpty(value) = String.Empty Then Return
            End If

            writer.WriteStartElement(elementName)

            If attributeName.Length > 0 Then
                writer.WriteAttributeString(attributeName, attributeValue)
            End If

            writer.WriteString(ToStringOrEmpty(value))
            writer.WriteEndElement()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144143808) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Sub WriteBooleanXmlElement(writer As System.Xml.XmlTextWriter, elementName As String, value As Boolean, attributeName As String, attributeValue As String)
        Try
            writer.WriteStartElement(elementName)

            If attributeName.Length > 0 Then
                writer.WriteAttributeString(attributeName, attributeValue)
            End If

            writer.WriteString(IIf(value, CallerVerifier.GetString2(-1144116478), CallerVerifier.GetString2(-1144116449)))
            writer.WriteEndElement()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144143808) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Sub WriteIntXmlElement(writer As System.Xml.XmlTextWriter, elementName As String, value As Object, attributeName As String, attributeValue As String)
        Try
            writer.WriteStartElement(elementName)

            If attributeName.Length > 0 Then
                writer.WriteAttributeString(attributeName, attributeValue)
            End If

            writer.WriteValue(ParseIntOrZero(value))
            writer.WriteEndElement()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144143808) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Sub WriteDecimalXmlElement(writer As System.Xml.XmlTextWriter, elementName As String, value As Object, attributeName As String, attributeValue As String)
        Try
            writer.WriteStartElement(elementName)
            If attributeName.Length > 0 Then writer.WriteAttributeString(attributeName, attributeValue)
            writer.WriteValue(RoundToPlaces(value, -1))
            writer.WriteEndElement()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144143808) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Shared Function GetFileVersionText(fileName As String) As String
        Return FileVersionInfo.GetVersionInfo(fileName).FileVersion.ToString()
    End Function

    Public Shared Function HasFractionalPart(value As Decimal) As Boolean
        If value = Convert.ToInt32(value) Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Shared Function ReverseText(text As String) As String
        Return New String(text.Reverse().ToArray())
    End Function

    Public Shared Function CombinePathSegments(first As String, second As String) As String
        Try

            If first.Length = 0 Then
                Return second
            ElseIf second.Length = 0 Then
                Return first
            ElseIf first.EndsWith(CallerVerifier.GetString2(-1144129081)) And second.StartsWith(CallerVerifier.GetString2(-1144129081)) Then
                Return first.Substring(0, first.Length - 1) & second
            ElseIf Not first.EndsWith(CallerVerifier.GetString2(-1144129081)) And Not second.StartsWith(CallerVerifier.GetString2(-1144129081)) Then
                Return first & CallerVerifier.GetString2(-1144129081) & second
            Else
                Return first & second
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Function CombineUrlSegments(first As String, second As String) As String
        Try

            If first.Length = 0 Then
                Return second
            ElseIf second.Length = 0 Then
                Return first
            ElseIf first.EndsWith(CallerVerifier.GetString2(-1144025380)) And second.StartsWith(CallerVerifier.GetString2(-1144025380)) Then
                Return first.Substring(0, first.Length - 1) & second
            ElseIf Not first.EndsWith(CallerVerifier.GetString2(-1144025380)) And Not second.StartsWith(CallerVerifier.GetString2(-1144025380)) Then
                Return first & CallerVerifier.GetString2(-1144025380) & second
            Else
                Return first & second
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    Public Shared Sub RunShellWithArguments(target As String, command As String)
        Shell(CallerVerifier.GetString2(-1144143780) & command & CallerVerifier.GetString2(-1144143814) & target & CallerVerifier.GetString2(-1144128551), AppWinStyle.Hide, False, -1)
    End Sub

    Public Shared Sub RunShellCommand(command As String)
        Shell(CallerVerifier.GetString2(-1144143824) & command & CallerVerifier.GetString2(-1144128551), AppWinStyle.Hide, False, -1)
    End Sub

    Public Shared Sub SaveLookUpRegistryValue(lookUp As LookUpEdit, key As String)
        Try
            If GridHelper.ValidateLookUpEdit(lookUp, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue(key, lookUp.EditValue, RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue(key, 0, RegistryValueKind.DWord)
            End If
        Catch
        End Try
    End Sub

    Public Shared Sub SaveCheckRegistryValue(checkEdit As CheckEdit, key As String)
        Try
            DataAccess.SettingsKey.SetValue(key, checkEdit.Checked, RegistryValueKind.DWord)

        Catch
        End Try
    End Sub

    Public Shared Sub SaveCheckButtonRegistryValue(checkButton As CheckButton, key As String)
        Try
            DataAccess.SettingsKey.SetValue(key, checkButton.Checked, RegistryValueKind.DWord)

        Catch
        End Try
    End Sub

    Public Shared Sub SaveCheckEditFlag(checkEdit As CheckEdit, key As String)
        Try
            DataAccess.SettingsKey.SetValue(key, checkEdit.Checked, RegistryValueKind.DWord)

        Catch
        End Try
    End Sub

    Public Shared Sub SaveTextRegistryValue(editor As DevExpress.XtraEditors.TextEdit, key As String)
        Try
            DataAccess.SettingsKey.SetValue(key, editor.Text, RegistryValueKind.String)

        Catch
        End Try
    End Sub

    Public Shared Sub SaveMemoRegistryValue(memo As DevExpress.XtraEditors.MemoEdit, key As String)
        Try
            DataAccess.SettingsKey.SetValue(key, memo.Text, RegistryValueKind.String)

        Catch
        End Try
    End Sub
End Class
