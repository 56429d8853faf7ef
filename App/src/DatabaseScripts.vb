' Provides helpers that compare numbered codes, build a formatted log entry from text fields and
' flags, drive a COM application to open a fixed pair of files, and dispatch a named upgrade or
' sync step to its runner. RunSelectedStep is the entry point for the UI. It marks the first item
' of a list box before and after the chosen runner executes, and passes the target, a flag and a
' progress bar to that runner. Both number comparers strip the same marker string, taken from
' CallerVerifier.GetString2, before parsing. They report parse failures in a translated message
' box instead of throwing.
Imports System.Text.Json
Imports DevExpress.Office.Utils
Imports DevExpress.XtraSpreadsheet.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors

Partial Module DatabaseScripts

    ''' <summary>
    ''' Returns a Boolean boxed as Object, so callers must cast the result or rely on late binding.
    ''' The result is True when previous lacks the marker; otherwise it is True only when current's
    ''' number is exactly one above previous's.
    ''' </summary>
    Public Function IsConsecutiveNumber(ByVal previous As String, ByVal current As String) As Object
        Try
            ' When previous has no marker, current is never examined, so an unmarked previous
            ' value makes any current count as consecutive.
            If previous.Contains(CallerVerifier.GetString2(-1144031885)) = False Then
                Return True
            End If
            Dim first As Integer
            Dim second As Integer
            ' Every occurrence of the marker is removed from both strings and the rest is parsed
            ' as an integer. For example, remainders "7" and "8" give True below, while "7" and
            ' "9" give False. A non-numeric remainder, or a number outside the Integer range,
            ' makes Integer.Parse throw and lands in the Catch.
            first = Integer.Parse(previous.Replace(CallerVerifier.GetString2(-1144031885), String.Empty))
            second = Integer.Parse(current.Replace(CallerVerifier.GetString2(-1144031885), String.Empty))
            If second = first + 1 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            ' Parse failures are not rethrown: the user sees a translated error box and the caller
            ' gets False, the same answer as a real gap.
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144472413)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like IsConsecutiveNumber but accepts any strictly larger number, and it has no early
    ''' exit, so previous must also parse. Example: 3 then 10 gives True, and 10 then 10 gives False
    ''' because the comparison is strict.
    ''' </summary>
    Public Function IsIncreasingNumber(ByVal previous As String, ByVal current As String) As Object
        Try

            Dim first As Integer
            Dim second As Integer
            first = Integer.Parse(previous.Replace(CallerVerifier.GetString2(-1144031885), String.Empty))
            second = Integer.Parse(current.Replace(CallerVerifier.GetString2(-1144031885), String.Empty))
            If first < second Then
                Return True
            End If
            Return False
        Catch ex As Exception
            ' Shows the same translated error as IsConsecutiveNumber, so a caller cannot tell a
            ' parse failure from a pair that is not increasing.
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144472413)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Builds the entry by joining fixed fragments around the five text arguments, then appends one
    ''' of two fixed suffixes for each option flag. The result is a String boxed as Object.
    ''' </summary>
    Public Function BuildLogEntry(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal option1 As Boolean, ByVal option2 As Boolean, ByVal omitPart As Boolean) As Object
        Try
            ' The arguments are placed in the order text1, text3, text4, text2, text5, not in
            ' parameter order. When omitPart is True, one fixed fragment is replaced by an empty
            ' string. Both IIf branches are plain strings, so evaluating both has no side effect.
            Dim entry As String = CallerVerifier.GetString2(-1144472462) & text1 & CallerVerifier.GetString2(-1144472505) & text3 & CallerVerifier.GetString2(-1144472536) & IIf(omitPart, String.Empty, CallerVerifier.GetString2(-1144472516)) & CallerVerifier.GetString2(-1144066716) & text4 & CallerVerifier.GetString2(-1144472563) & text2 & CallerVerifier.GetString2(-1144066716) & text5 & CallerVerifier.GetString2(-1144100262)
            ' Each flag selects exactly one of its two suffixes, so a finished entry ends with the
            ' option1 suffix followed by the option2 suffix.
            If option1 Then
                entry = entry & CallerVerifier.GetString2(-1144472559)
            Else
                entry = entry & CallerVerifier.GetString2(-1144472072)
            End If
            If option2 Then
                entry = entry & CallerVerifier.GetString2(-1144472123)
            Else
                entry = entry & CallerVerifier.GetString2(-1144472148)
            End If
            Return entry
        Catch ex As Exception
            ' Any failure while building returns an empty string rather than a partial entry.
            Return String.Empty
        End Try

    End Function
    ''' <summary>
    ''' Returns True only after both fixed files have been opened and the application refreshed.
    ''' Every exit, including the early False, passes through Finally and closes the application.
    ''' </summary>
    Public Function RunComAutomation(ByVal name As String) As Boolean
        Dim app As ComApplication = New ComApplication()
        Dim files As List(Of String)
        Dim i As Integer
        Try
            ' The title wraps name between two fixed fragments, and Position is set to 5 before
            ' the first Open call.
            app.Title = CallerVerifier.GetString2(-1144472218) & name & CallerVerifier.GetString2(-1144472266)
            app.Position = 5
            ' Opens with empty arguments and -1. If Count is then 0, the method returns False and
            ' skips the file loop.
            app.Open(String.Empty, String.Empty, String.Empty, -1)
            If app.Count = 0 Then
                Return False
            End If
            files = New List(Of String)
            ' The two file names are fixed strings, opened in list order with
            ' System.Reflection.Missing.Value passed as the second argument.
            files.Add(CallerVerifier.GetString2(-1144471837))
            files.Add(CallerVerifier.GetString2(-1144471868))
            ' Refresh runs once before the loop and once after it, not after each file.
            app.Refresh()
            For i = 0 To files.Count - 1
                app.Open(files(i), System.Reflection.Missing.Value, -1)
            Next
            app.Refresh()
            Return True
        Catch ex As Exception
            ' On any exception, Save is called before returning False. If Save itself throws, that
            ' exception escapes after Finally has run Close.
            app.Save()
            Return False
        Finally
            app.Close()
        End Try
    End Function

    ''' <summary>
    ''' Maps stepName to one of eighteen runners by comparing it to fixed strings in order, and the
    ''' first match wins. An unknown name leaves result empty and the list untouched. Every branch
    ''' edits item 0 of stepList, whichever step runs.
    ''' </summary>
    Public Function RunSelectedStep(ByVal target As String, ByVal stepName As String, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl, ByVal stepList As DevExpress.XtraEditors.ListBoxControl, ByVal flag As Boolean) As String
        ' Declared outside the Try so the Catch can tell whether item 0 was altered. It stays
        ' Nothing until a branch reads the item.
        Dim itemText As String = Nothing
        Try
            Dim result As String = String.Empty
            If stepName = CallerVerifier.GetString2(-1144471891) Then
                ' Saves the original text of item 0 so that each suffix is appended to it, rather
                ' than stacking the second suffix on the first.
                itemText = stepList.GetItemValue(0)
                ' The first suffix is appended, the item selected and the list refreshed before
                ' the runner starts, so the mark is painted while the possibly long call blocks
                ' the thread.
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                ' If a step throws, the outer Catch restores item 0, shows the error and returns
                ' an empty string.
                result = RunComUpgrade(target, flag, progressBar)
                ' After a normal return, the item is rewritten from the saved text with the second
                ' suffix, replacing the first.
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471933) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunComPatch(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471911) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunFullUpgrade(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471913) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunStandardUpdate(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471955) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunUpdateWithRegistry(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471941) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunLightUpdate(target, flag, progressBar)


                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471951) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = ExecuteSetupWithRegistryUpdate(target, flag, progressBar)


                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471985) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = ExecuteExtendedSetup(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471995) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = ExecuteSetupWithoutRegistry(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144471981) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = ExecuteMinimalSetup(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144472023) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunMainBatch(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144103624) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunAuxBatch(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144116830) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunSecondaryBatch(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144472025) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunTailBatch(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144472003) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunInvoiceSync(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144472053) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunStatusSync(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144472063) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunFullSync(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf stepName = CallerVerifier.GetString2(-1144472033) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()
                result = RunCustomerSync(target, flag, progressBar)
                stepList.SetItemValue(itemText & CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()

            End If
            ' The runner's string is returned unchanged. An empty string comes back both for an
            ' unmatched name and for a failure.
            Return result
        Catch ex As Exception
            ' If itemText is Nothing, no branch reached item 0, so there is nothing to restore.
            If itemText IsNot Nothing Then
                stepList.SetItemValue(itemText, 0)
                stepList.Refresh()
            End If
            ' The exception message is shown through GridHelper.ShowTimedAlert, with 10000 as its
            ' second argument.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return String.Empty
        End Try

    End Function

End Module
